' PrdCalcs is a plain bag of production flags and short codes keyed by OID. RandomColors returns
' random opaque colors, either from the QBColor palette or from random RGB channels, drawing on
' one shared Random instance.
Imports System
Imports System.Reflection
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports System.ComponentModel


Public Class PrdCalcs
    Public Property OID As Long
    Public Property Valid As Boolean
    Public Property Finalized As Boolean
    Public Property Timo As Boolean
    Public Property Scheduled As Boolean
    Public Property Category As Short
    Public Property Quality As Short
    Public Property Size As Short
    Public Property Dims As Short
    Public Property Shelf As Short
    Public Property Ums As Short
    Public Property Uos As Short
    Public Property Ubs As Short
End Class

Module RandomColors
    ''' <summary>
    ''' A single shared instance keeps rapid successive calls from repeating the same seeded
    ''' sequence.
    ''' </summary>
    Private m_Rnd As New Random()

    Public Function RandomQBColor() As System.Drawing.Color
        ' Next(0, 15) returns an index from 0 to 14.
        Dim nColorIndex As Integer = m_Rnd.Next(0, 15)
        ' Adding &HFF000000 sets the alpha byte to 255, so the color is fully opaque.
        Return System.Drawing.Color.FromArgb(QBColor(nColorIndex) + &HFF000000)
    End Function

    Public Function RandomRGBColor() As System.Drawing.Color
        ' Each channel is drawn from 0 to 254, with alpha fixed at 255.
        Return System.Drawing.Color.FromArgb(255, m_Rnd.Next(0, 255), m_Rnd.Next(0, 255), m_Rnd.Next(0, 255))
    End Function
End Module
