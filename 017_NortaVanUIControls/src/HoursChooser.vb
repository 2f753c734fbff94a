' Builds a vertical, single-check tile list with one wide tile per hour of the working day, taking
' the hour range from the HourGroup records in the shared dbHelper session. The constructor runs
' only at runtime: it lays out the control and fills the tiles, then copies a skin-derived
' appearance onto the normal state of the tiles. The query and the single tile group are created
' lazily on first use and then reused, so InitializeChooser relies on Group registering itself in
' Groups the first time it is read.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.Skins
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.dbHelper
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects

Public Class HoursChooser : Inherits TileControl


    Public Sub New()
        ' Skipped in design mode so the designer never runs the database query or the skin lookup.
        If Not UiHelper.isInDesignMode Then
            InitializeChooser()
            AppearanceItem.Normal.Assign(GetApperance)
        End If
    End Sub
    Private Function GetApperance() As AppearanceObject
        Dim app As New AppearanceObject
        ' Colours come from the Metro UI actions bar element of the active look and feel.
        Dim skin As Skin = MetroUISkins.GetSkin(DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveLookAndFeel)
        Dim skinElement As SkinElement = skin(MetroUISkins.SkinActionsBar)
        Dim skinElementColor As System.Drawing.Color = skinElement.Color.GetBackColor()
        Dim caption_font As String = WindowsUIViewPainter.DefaultFont.FontFamily.Name
        With app
            .Options.UseBackColor = True
            .Options.UseBorderColor = True
            ' Back and border colour are the same value, so tiles show no contrasting border.
            .BackColor = skinElementColor
            .BorderColor = skinElementColor
            .Options.UseForeColor = True

            ' When the bar element leaves its fore colour empty, the actions bar button's fore
            ' colour is used so the text still gets a colour from the skin.
            If skinElement.Color.ForeColor = System.Drawing.Color.Empty Then
                .ForeColor = skin(MetroUISkins.SkinActionsBarButton).Color.GetForeColor()
            Else
                .ForeColor = skinElement.Color.ForeColor
            End If
        End With
        Return app
    End Function

    Private _HourGroups As XPQuery(Of Model.HourGroup)
    Private ReadOnly Property HourGroups As XPQuery(Of Model.HourGroup)
        Get
            If _HourGroups Is Nothing Then
                ' Built once against the shared session and reused; it runs only when enumerated
                ' in InitializeChooser.
                _HourGroups = New XPQuery(Of Model.HourGroup)(dbHelper.Session)
            End If
            Return _HourGroups
        End Get
    End Property
    Private _Group As TileGroup
    Private ReadOnly Property Group As TileGroup '"Ενιαίο" Group για τα items 
        Get
            If _Group Is Nothing Then
                _Group = New TileGroup
                ' Registered in Groups on first access, so callers only need to read the property.
                Groups.Add(_Group)
            End If
            Return _Group
        End Get
    End Property
    Private Sub InitializeChooser(Optional Orientation As Orientation = Orientation.Horizontal)
        AllowDrag = False
        Padding = New System.Windows.Forms.Padding(2)
        Me.Orientation = Windows.Forms.Orientation.Vertical
        ItemCheckMode = TileItemCheckMode.Single
        AllowSelectedItem = True
        ScrollMode = TileControlScrollMode.ScrollInVerticalOrientation
        ColumnCount = 0

        ' Earliest start hour among groups not starting in hour 0, and the hour of the latest
        ' Finish value; e.g. groups 08:00–14:00 and 16:00–22:30 give StartHour 8 and FinishtHour
        ' 22.
        Dim StartHour As Integer = (From g In HourGroups
                                    Where g.Start.Hour > 0
                                    ).Min(Function(g) g.Start).Hour
        Dim FinishtHour As Integer = (From g In HourGroups
                                      Where g.Finish.Hour < 24
                                      ).Max(Function(g) g.Finish).Hour
        ' Bounds are inclusive, so the example yields 15 tiles for hours 8 through 22, all in the
        ' one shared group.
        For h = StartHour To FinishtHour
            Group.Items.Add(New HoursApps(h, NortaVan.Data.PersistentObjects.dbHelper.Session) With {.ItemSize = TileItemSize.Wide})
        Next

    End Sub


End Class
