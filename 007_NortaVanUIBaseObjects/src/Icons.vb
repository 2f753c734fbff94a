Imports System.Drawing.Drawing2D

''' <summary>
''' Small coloured marks drawn on demand: a swatch for a colour, or the shape of a map group.
''' </summary>
Public Class Icons

    Public Enum ShapeGroup
        Empty
        Rectangle
        PreviousGroup
        CurrentGroup
        NextGroup
    End Enum

    ''' <summary>
    ''' A 16x16 mark in the colour: a filled square for Rectangle, a filled circle for the groups,
    ''' a ring for Empty.
    ''' </summary>
    Public Shared Function GetIcon(Color As System.Drawing.Color, Shape As ShapeGroup) As Bitmap
        Dim bmp As New Bitmap(16, 16)
        Using g As Graphics = Graphics.FromImage(bmp), brush As New SolidBrush(Color), pen As New Pen(Color, 2)
            g.SmoothingMode = SmoothingMode.AntiAlias
            Select Case Shape
                Case ShapeGroup.Rectangle
                    g.FillRectangle(brush, 1, 1, 14, 14)
                Case ShapeGroup.Empty
                    g.DrawEllipse(pen, 2, 2, 12, 12)
                Case Else
                    g.FillEllipse(brush, 1, 1, 14, 14)
            End Select
        End Using
        Return bmp
    End Function

    ''' <summary>
    ''' The pin of an appointment on the plan map: a mark of the given size in its route's colour
    ''' (its hour group's while it has no route), in the shape of its group as above; Hollow draws
    ''' the ring only, Selected adds a dark border.
    ''' </summary>
    Public Shared Function GetIcon(Appointment As NortaVan.Data.PersistentObjects.Model.Appointment, Shape As ShapeGroup, Selected As Boolean, Hollow As Boolean, Size As System.Drawing.Size) As Bitmap
        Dim argb As String = If(Appointment.Route IsNot Nothing, Appointment.Route.COLOR, Appointment.HourGroup?.COLOR)
        Dim color As System.Drawing.Color = If(String.IsNullOrEmpty(argb), System.Drawing.Color.Gray, System.Drawing.Color.FromArgb(CInt(argb)))
        Dim bmp As New Bitmap(Math.Max(4, Size.Width), Math.Max(4, Size.Height))
        Dim bounds As New Rectangle(1, 1, bmp.Width - 3, bmp.Height - 3)
        Using g As Graphics = Graphics.FromImage(bmp), brush As New SolidBrush(color), pen As New Pen(color, 2), border As New Pen(System.Drawing.Color.Black, 1)
            g.SmoothingMode = SmoothingMode.AntiAlias
            If Hollow OrElse Shape = ShapeGroup.Empty Then
                g.DrawEllipse(pen, bounds)
            ElseIf Shape = ShapeGroup.Rectangle Then
                g.FillRectangle(brush, bounds)
            Else
                g.FillEllipse(brush, bounds)
            End If
            If Selected Then g.DrawRectangle(border, bounds)
        End Using
        Return bmp
    End Function

End Class
