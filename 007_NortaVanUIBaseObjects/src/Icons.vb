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

End Class
