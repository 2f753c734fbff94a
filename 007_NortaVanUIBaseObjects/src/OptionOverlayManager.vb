' Holds selection state for a set of map option overlays, where each nested OptionOverlay keeps
' its value, caption and icon items and a reference back to its manager. The manager stores the
' currently selected option and the member names used to read a value and a display text from each
' data item.
Imports System.Collections.Generic
Imports System.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraMap
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.PersistentObjects.Model
Partial Public Class OptionOverlayManager
    Inherits OverlayManagerBase

    Protected Friend _SelectedItem As OptionOverlay
    Protected Friend _ValueMember As String
    Protected Friend _DisplayMember As String

    Public Sub New(Data As List(Of Object), ValueMember As String, DisplayMember As String, Optional Alignment As ContentAlignment = ContentAlignment.BottomLeft, Optional JoinOrientation As System.Windows.Controls.Orientation = System.Windows.Controls.Orientation.Vertical)

    End Sub

    Public Class OptionOverlay
        Inherits MapOverlay

        Protected _Parent As OptionOverlayManager
        Protected _Value As Object
        Protected _Caption As MapOverlayTextItem
        Protected _Icon As MapOverlayTextItem

        ''' <summary>
        ''' Semi-transparent colors: 128 and 32 are alpha values, and FromArgb(alpha, Color.Gray)
        ''' keeps gray's RGB while replacing only its alpha.
        ''' </summary>
        Protected Friend ReadOnly HotTrackedColor As Color = Color.FromArgb(128, 135, 135, 135)
        Protected Friend ReadOnly ChooseLevelBackgroundColor As Color = Color.FromArgb(32, Color.Gray)
        Protected Friend ReadOnly SelectedColor As Color = Color.FromArgb(128, Color.Red)

    End Class

    ''' <summary>
    ''' Reads and writes _SelectedItem directly, with no event or restyling when the selection
    ''' changes.
    ''' </summary>
    Public Property SelectedDay() As OptionOverlayManager.OptionOverlay
        Get
            Return _SelectedItem
        End Get
        Set(ByVal value As OptionOverlayManager.OptionOverlay)
            Me._SelectedItem = value
        End Set
    End Property

    Private Sub SetDefaultStyleLevelItems()
        Return
    End Sub

End Class
