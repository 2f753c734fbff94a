' Horizontal strip of day tiles, each a DayApps item in a single group that is created lazily. Its
' base look comes from the actions bar of the active Metro UI skin. Setting Appointment passes the
' appointment to every tile. Setting PreviewsTile moves the highlight from the previously chosen
' tile to the new one by rewriting each tile's normal and selected colors.
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports NortaVan
Imports NortaVan.UI
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model

Public Class DayChooser
    Inherits DevExpress.XtraEditors.TileControl
    Public map As oMapControl

#Region "Colors"
    Public Sub New()
        Me.AppearanceItem.Normal.Assign(GetApperance())
        Me.AllowDrag = False
        Me.ItemSize = 63
        Me.Padding = New System.Windows.Forms.Padding(2)
        Me.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.ItemCheckMode = DevExpress.XtraEditors.TileItemCheckMode.None
        Me.AllowSelectedItem = True
        Me.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollButtons
        Me.ShowGroupText = False
        Me.ColumnCount = 0
        Me.RowCount = 0
        ' The designer gets the layout above but no database query.
        If (UiHelper.isInDesignMode) Then Return
        Appointments = New XPQuery(Of Appointment)(dbHelper.Session)
    End Sub
    Private Function GetApperance() As AppearanceObject
        Dim res As AppearanceObject = New AppearanceObject()
        ' Back and border colors come from the actions bar element of the active look and feel's
        ' Metro skin.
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
            ' When that element defines no fore color, the actions bar button's fore color is used
            ' instead.
            If (element.Color.ForeColor = System.Drawing.Color.Empty) Then
                .ForeColor = skin(MetroUISkins.SkinActionsBarButton).Color.GetForeColor()
            Else
                .ForeColor = element.Color.ForeColor
            End If
        End With
        Return res
    End Function
#End Region

#Region "Chooser Init"
    ''' <summary>
    ''' Removes every day tile but keeps the group. Reading Group here creates and attaches it if
    ''' none exists yet.
    ''' </summary>
    Public Sub InitializeChooser()
        Me.Group.Items.Clear()
    End Sub

#End Region

#Region "Days"
    Private _Group As TileGroup
    Private ReadOnly Property Group As TileGroup
        Get
            ' Built and added to Groups on first access, so every caller shares this one group
            ' named MainGroup.
            If IsNothing(_Group) Then
                _Group = New TileGroup
                _Group.Name = "MainGroup"
                Me.Groups.Add(_Group)
            End If
            Return _Group
        End Get
    End Property
#End Region

#Region "Selection"
    Private Appointments As XPQuery(Of Appointment)
    Private _Appointment As Appointment
    Public Property Appointment As Appointment
        Get
            Return _Appointment
        End Get
        Set(value As Appointment)
            _Appointment = value
            ' Assigning Nothing only clears the field, and the tiles keep the last appointment
            ' they were given.
            If Not IsNothing(value) Then UpdateTiles()
        End Set
    End Property
    Public Sub UpdateTiles()
        If Object.Equals(Appointment, Nothing) Then Return
        For Each g As TileGroup In MyBase.Groups
            ' Every item is cast to DayApps, so only DayApps tiles may sit in this control's
            ' groups.
            For Each tile As DayApps In g.Items
                tile.Appointment = Appointment
            Next
        Next
    End Sub

    Private _PreviewsTile As DayApps
    Public Property PreviewsTile As DayApps
        Get
            Return _PreviewsTile
        End Get
        Set(value As DayApps)
            ' The outgoing tile gets the colors its default indexer and ForeColor return for
            ' False, and the incoming tile gets those for True. Both normal and selected states
            ' are set, so selection does not change the shown color.
            If Not Object.Equals(_PreviewsTile, Nothing) Then
                _PreviewsTile.AppearanceItem.Normal.BackColor = _PreviewsTile(False)
                _PreviewsTile.AppearanceItem.Selected.BackColor = _PreviewsTile(False)

                _PreviewsTile.AppearanceItem.Normal.ForeColor = _PreviewsTile.ForeColor(False)
                _PreviewsTile.AppearanceItem.Selected.ForeColor = _PreviewsTile.ForeColor(False)

                _PreviewsTile.Refresh()
            End If
            ' A Nothing value resets the current tile but leaves the field referring to it.
            ' Assigning the same tile again resets it and then highlights it.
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
