Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

''' <summary>
''' How a customer came to know the business (Customer.Advertisement).
''' </summary>
<Persistent("Advertisements")>
Public Class Advertisement
    Inherits Auxiliary

#Region "Constructors"
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region

End Class
