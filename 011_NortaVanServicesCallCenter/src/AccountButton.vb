Imports DevExpress.XtraBars.Docking2010
''' <summary>
''' Bouton pour les comptes SIP
''' </summary>
Public Class AccountButton
    Inherits LineButton
    Private _line As VoipLine

    Public Sub New(ByVal Line As VoipLine)
        ' The base class stores the line, so the Line property also works for account buttons.
        MyBase.New(Line)
        ' Throws unless Line.Parent.Parent is set.
        Me.Caption = Line.Parent.Parent.AuthorizationName
    End Sub
End Class

''' <summary>
''' Bouton pour les lignes
''' </summary>
Public Class LineButton
    Inherits WindowsUIButton
    Private _Line As VoipLine
    Sub New(ByVal Line As VoipLine)
        _Line = Line
    End Sub

    Public ReadOnly Property Line() As VoipLine
        Get
            Return _Line
        End Get
    End Property
End Class
