' Declares a printer record in the Printers table under the Financial category, with no fields of
' its own beyond those of Auxiliary.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("Printers")>
<oTableCategorie(TableCategorie.Financial)>
Public Class Printer
    Inherits Auxiliary

#Region "Constructor"

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        If Me.Session.IsNewObject(Me) Then
        End If
    End Sub

#End Region 'Constructor

End Class
