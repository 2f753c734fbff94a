' Tile grid for a month of today's date, laid out by the orientation passed to the constructor,
' which also becomes the control's own Orientation.
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors

Public Class TileCalendar
    Inherits TileControl
    Public Sub New(ByVal Orientation As System.Windows.Forms.Orientation)
        Me.Orientation = Orientation

        Dim dt As DateTime = DateTime.Today
        ' Seven by six gives 42 cells, enough for any month's days spread over at most six weeks.
        Select Case Orientation
            Case System.Windows.Forms.Orientation.Horizontal
                ColumnCount = 6
                RowCount = 7
            Case System.Windows.Forms.Orientation.Vertical
                ColumnCount = 7
                RowCount = 6
        End Select
        Dim iDays As Integer

        iDays = DateTime.DaysInMonth(dt.Year, dt.Month)


    End Sub


End Class
