Imports DevExpress.Xpo
Imports NortaVan.Core.General

''' <summary>
''' The property below uses the enum of the same name from NortaVan.Core.General. Full qualification
''' keeps it apart from this class.
''' </summary>
<Persistent("AssignmentTypes")>
<oTableCategorie(NortaVan.Core.General.TableCategorie.AssignmentTypes, False, False)>
Public Class AssignmentType
    Inherits Auxiliary

    Private fType As NortaVan.Core.General.AssignmentType

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Public Property Type As NortaVan.Core.General.AssignmentType
        Get
            Return fType
        End Get
        Set(value As NortaVan.Core.General.AssignmentType)
            SetPropertyValue(Of NortaVan.Core.General.AssignmentType)("Type", fType, value)
        End Set
    End Property
End Class
