' Builds a one-band licence certificate in code. Fixed labels whose bracketed texts name fields
' are filled from the report's data source, and dx_tc_key is a label with no text of its own, left
' for code in the assembly to fill.
Imports DevExpress.XtraReports.UI

''' <summary>
''' The licence certificate that MyNewLicense.PrintLicense prints: one record, the licence itself
''' (Babel.Licensing.ILicense), with its key in dx_tc_key.
''' </summary>
Public Class rpt_License
    Inherits XtraReport

    ''' <summary>
    ''' Friend, so code in the assembly can set its text. It sits at 125, just below the expiry date
    ''' at 100, inside the 160-high detail band.
    ''' </summary>
    Friend ReadOnly dx_tc_key As New XRLabel With {.LocationF = New PointF(0, 125), .SizeF = New SizeF(650, 25)}

    Public Sub New()
        MyBase.New()
        DisplayName = "Αδεια χρήσης"
        Dim detail = GetOrAddBand(Of DetailBand)()
        detail.HeightF = 160
        detail.Controls.Add(New XRLabel With {.Text = "Αδεια χρήσης", .LocationF = New PointF(0, 0), .SizeF = New SizeF(650, 25)})
        detail.Controls.Add(New XRLabel With {.Text = "[Licensee.Company]", .LocationF = New PointF(0, 25), .SizeF = New SizeF(650, 25)})
        detail.Controls.Add(New XRLabel With {.Text = "[Id]", .LocationF = New PointF(0, 50), .SizeF = New SizeF(650, 25)})
        detail.Controls.Add(New XRLabel With {.Text = "[Type]", .LocationF = New PointF(0, 75), .SizeF = New SizeF(650, 25)})
        ' The format {0:d} prints ExpireDate as a short date in the current culture.
        detail.Controls.Add(New XRLabel With {.Text = "[ExpireDate]", .TextFormatString = "{0:d}", .LocationF = New PointF(0, 100), .SizeF = New SizeF(650, 25)})
        detail.Controls.Add(dx_tc_key)
    End Sub
End Class
