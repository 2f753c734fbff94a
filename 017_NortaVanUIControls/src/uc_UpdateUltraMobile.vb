''' <summary>
''' The body of pg_UltraMobile's "Ενημέρωση αποθήκης" flyout: it tells how many scanned carpets are
''' chosen and, on OK, raises UpdateConfirmed, which pg_UltraMobile handles with its
''' UpdateFromUltraMobile; the flyout then closes.
''' </summary>
Public Class uc_UpdateUltraMobile
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Event UpdateConfirmed()

    ''' <summary>
    ''' Kept as passed and given back through Carpets; it may be Nothing, which the label shows as
    ''' 0.
    ''' </summary>
    Private ReadOnly _Carpets As List(Of CheckUltraCarpet)
    Private WithEvents dx_sb_Ok As New DevExpress.XtraEditors.SimpleButton With {.Text = "OK", .Dock = DockStyle.Right, .Width = 120}
    Private WithEvents dx_sb_Cancel As New DevExpress.XtraEditors.SimpleButton With {.Text = "Άκυρο", .Dock = DockStyle.Right, .Width = 120}

    Public Sub New(Carpets As List(Of CheckUltraCarpet))
        _Carpets = Carpets
        Dim buttons As New Panel With {.Dock = DockStyle.Bottom, .Height = 40}
        buttons.Controls.Add(dx_sb_Ok)
        buttons.Controls.Add(dx_sb_Cancel)
        Controls.Add(New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter,
                                     .Text = String.Format("Ενημέρωση αποθήκης από {0} μετρήσεις", If(Carpets Is Nothing, 0, Carpets.Count))})
        ' Added after the label, so the button strip docks first at the bottom; inside it Cancel,
        ' added last, takes the far right with OK to its left.
        Controls.Add(buttons)
    End Sub

    Public ReadOnly Property Carpets As List(Of CheckUltraCarpet)
        Get
            Return _Carpets
        End Get
    End Property

    Private Sub dx_sb_Ok_Click(sender As Object, e As EventArgs) Handles dx_sb_Ok.Click
        ' Raised before closing, so handlers run while the flyout is still open.
        RaiseEvent UpdateConfirmed()
        CloseFlyout(DialogResult.OK)
    End Sub

    Private Sub dx_sb_Cancel_Click(sender As Object, e As EventArgs) Handles dx_sb_Cancel.Click
        CloseFlyout(DialogResult.Cancel)
    End Sub

    Private Sub CloseFlyout(result As DialogResult)
        ' Without a containing form FindForm returns Nothing, and then the buttons only raise the
        ' event, if any.
        Dim frm As Form = FindForm()
        If frm IsNot Nothing Then
            frm.DialogResult = result
            frm.Close()
        End If
    End Sub
End Class
