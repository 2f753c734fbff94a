' Vertical list of hour-range tiles, one HourApps item per HourGroup record, all in a single
' group. Construction loads the tiles and then applies a base appearance taken from the actions
' bar of the active Metro UI skin. Setting ParentTile hands the chosen day tile to every hour
' tile. Setting PreviewsTile moves the highlight from the previously chosen hour tile to the new
' one.
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports NortaVan
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model

Public Class HourChooser
    Inherits DevExpress.XtraEditors.TileControl

#Region "Colors"

    Public Sub New()
        ' In the designer nothing below runs, so the layout settings and tiles from
        ' InitializeChooser never appear there.
        If (UiHelper.isInDesignMode) Then Return
        InitializeChooser()
        ' Applied after the tiles are added, and only the normal state is set here.
        MyBase.AppearanceItem.Normal.Assign(GetApperance())
    End Sub
    Private Function GetApperance() As AppearanceObject
        Dim res As AppearanceObject = New AppearanceObject()
        Dim skin As Skin = MetroUISkins.GetSkin(DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveLookAndFeel)
        Dim element As SkinElement = skin(MetroUISkins.SkinActionsBar)
        Dim backColor As System.Drawing.Color = element.Color.GetBackColor()
        Dim family As String = WindowsUIViewPainter.DefaultFont.FontFamily.Name
        With res
            .Options.UseBackColor = True
            .Options.UseBorderColor = True
            .BackColor = backColor
            .BorderColor = backColor
            .Options.UseForeColor = True
            ' An empty fore color on the actions bar element falls back to the actions bar
            ' button's fore color.
            If (element.Color.ForeColor = System.Drawing.Color.Empty) Then
                .ForeColor = skin(MetroUISkins.SkinActionsBarButton).Color.GetForeColor()
            Else
                .ForeColor = element.Color.ForeColor
            End If
        End With
        Return res
    End Function

    Private _HourGroups As XPQuery(Of HourGroup)
    Private ReadOnly Property HourGroups As XPQuery(Of HourGroup)
        Get
            ' The query is created once on the shared session and reused on later reads.
            If IsNothing(_HourGroups) Then _HourGroups = New XPQuery(Of HourGroup)(dbHelper.Session)
            Return _HourGroups
        End Get
    End Property
#End Region

#Region "Chooser Init"
    Private _Group As TileGroup
    Private ReadOnly Property Group As TileGroup
        Get
            ' Added to Groups on first read, so every tile loaded in InitializeChooser lands in
            ' this one group.
            If IsNothing(_Group) Then
                _Group = New TileGroup
                Me.Groups.Add(_Group)
            End If
            Return _Group
        End Get
    End Property
    Private Sub InitializeChooser(Optional ByVal Orientation As System.Windows.Forms.Orientation = System.Windows.Forms.Orientation.Horizontal)
        Me.AllowDrag = False

        Me.Padding = New System.Windows.Forms.Padding(2)
        Me.Orientation = System.Windows.Forms.Orientation.Vertical
        ' Multiple lets more than one hour tile be checked at once.
        Me.ItemCheckMode = DevExpress.XtraEditors.TileItemCheckMode.Multiple
        Me.AllowSelectedItem = True
        Me.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollButtons
        Me.ColumnCount = 0


        ' Sorting by Start and then Finish puts ranges that share a start in order of their end.
        ' Each tile receives its HourGroup and the shared session.
        For Each hg As HourGroup In From g In HourGroups Order By g.Start, g.Finish
            Me.Group.Items.Add(New NortaVan.UI.Controls.HourApps(hg, dbHelper.Session) With {.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium})
        Next
    End Sub

#End Region

#Region "ActiveDay"

    Private ReadOnly Property Appointment As Appointment
        Get
            Return _Appointment
        End Get
    End Property


    Private _ParentTile As DayApps
    Private _Appointment As Appointment
    Public Property ParentTile As DayApps
        Get
            Return _ParentTile
        End Get
        Set(value As DayApps)
            _ParentTile = value
            If Not Object.Equals(value, Nothing) Then
                ' Only this control's single group is walked, and each item must be an HourApps
                ' for the cast to succeed. A Nothing value is stored without touching the tiles.
                For Each tile As HourApps In Group.Items
                    tile.ParentTile = value

                Next

            End If
        End Set
    End Property

    Private _PreviewsTile As HourApps
    Public Property PreviewsTile As HourApps
        Get
            Return _PreviewsTile
        End Get
        Set(value As HourApps)
            ' The colors for False restore the outgoing tile, and the colors for True mark the
            ' incoming one, on both normal and selected states.
            If Not Object.Equals(_PreviewsTile, Nothing) Then
                _PreviewsTile.AppearanceItem.Normal.BackColor = _PreviewsTile(False)
                _PreviewsTile.AppearanceItem.Selected.BackColor = _PreviewsTile(False)

                _PreviewsTile.AppearanceItem.Normal.ForeColor = _PreviewsTile.ForeColor(False)
                _PreviewsTile.AppearanceItem.Selected.ForeColor = _PreviewsTile.ForeColor(False)

                _PreviewsTile.Refresh()
            End If
            ' Assigning Nothing resets the current tile but keeps the field pointing at it.
            If Not Object.Equals(value, Nothing) Then
                value.AppearanceItem.Normal.BackColor = value(True)
                value.AppearanceItem.Selected.BackColor = value(True)

                value.AppearanceItem.Normal.ForeColor = value.ForeColor(True)
                value.AppearanceItem.Selected.ForeColor = value.ForeColor(True)

                value.Refresh()
                _PreviewsTile = value
            End If


        End Set
    End Property
#End Region

End Class
