' Record-editor helpers, each tagged with oHelperInfos for one model type. View configures the
' editor's ViewProperties grid for in-place editing and adds a read-only preview grid to the
' editor layout. It can also build an XPView whose columns are the record's enabled properties in
' Sort order. VoipAccount sets up the speaker and microphone volume track bars. Controls are found
' by name in the editor's layout on every property access, so the layout must already hold them
' when the constructors run.
Imports DevExpress.XtraBars
Imports DevExpress.Data.Extensions
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Core.General
Imports Persistent = NortaVan.Data.PersistentObjects

Namespace Helpers


  <oHelperInfos(GetType(Data.PersistentObjects.Model.View))> Public Class View
    Inherits RecordEditorHelper

    ''' <summary>
    ''' InitGrid runs only when the layout has a ViewProperties grid. The preview grid is created on
    ''' first access here and then added to the layout.
    ''' </summary>
    Sub New(ByVal Editor As oRecordEditor)
      MyBase.New(Editor)
      If Not Equals(ItemsView, Nothing) Then
        InitGrid()
      End If
      Editor_OnLoad()
      Editor.Name = "uc_Views"
      Me.Editor.LayoutControl.AddControl(Of GridControl)(PreviewGrid)
    End Sub

    Private Function Data() As XPView
      ' Queries ViewProperty objects in the record's own session. Each enabled property becomes a
      ' column named by its OID string, with its Expression as the column expression, in ascending
      ' Sort order.
      Dim view As New XPView(CType(Editor.Datasource, Data.PersistentObjects.Model.View).Session, GetType(Data.PersistentObjects.Model.ViewProperty))
      With CType(Editor.Datasource, Data.PersistentObjects.Model.View)
        For Each prop In .ViewProperties.Where(Function(x) x.Enabled).OrderBy(Function(x) x.Sort)
          view.AddProperty(prop.OID.ToString, prop.Expression)
        Next
      End With
      ' Guarantees at least one column: if a View's properties are all disabled, the result is a
      ' single OID column.
      If view.Properties.Count = 0 Then view.AddProperty("OID", "OID")
      Return view
    End Function

    Private _PreviewGrid As GridControl = Nothing
    ''' <summary>
    ''' Built once and cached in _PreviewGrid. It is read-only, allows multi-row selection, shows a
    ''' footer, and fully best-fits columns instead of auto-sizing them to the grid width.
    ''' </summary>
    Public ReadOnly Property PreviewGrid As GridControl
      Get
        If Equals(_PreviewGrid, Nothing) Then
          _PreviewGrid = New GridControl With {.Name = "PreviewGrid", .Dock = DockStyle.Fill}
          If Equals(_PreviewGrid.MainView, Nothing) Then
            _PreviewGrid.MainView = New DevExpress.XtraGrid.Views.Grid.GridView(_PreviewGrid)
          End If
          With CType(_PreviewGrid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            .Name = "PreviewGridView"
            With .OptionsSelection
              .MultiSelect = True
              .EnableAppearanceFocusedCell = False
              .EnableAppearanceFocusedRow = True
            End With

            With .OptionsBehavior
              .Editable = False
            End With
            With .OptionsView
              .ShowGroupPanel = False
              .ShowFooter = True
              .ColumnAutoWidth = False
              .BestFitMode = DevExpress.XtraGrid.Views.Grid.GridBestFitMode.Full
            End With
          End With

        End If
        Return _PreviewGrid
      End Get
    End Property

    ''' <summary>
    ''' Creates and attaches a GridView if the preview grid has no view. The cast fails if some
    ''' other view type has been set.
    ''' </summary>
    Public ReadOnly Property MainView As DevExpress.XtraGrid.Views.Grid.GridView
      Get
        If Not Equals(PreviewGrid.MainView, Nothing) Then
          Return CType(PreviewGrid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
        Else
          Dim V As New DevExpress.XtraGrid.Views.Grid.GridView(PreviewGrid)
          PreviewGrid.MainView = V
          Return V
        End If
      End Get
    End Property

    Public Sub Editor_OnLoad()
      Editor.Select()
    End Sub

    Private Sub BoundField_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs)

    End Sub

    ''' <summary>
    ''' Returns Nothing when the layout has no ViewProperties control, which is why the constructor
    ''' checks it before calling InitGrid.
    ''' </summary>
    Private ReadOnly Property ItemsView As GridView
      Get
        If Not Equals(Editor.LayoutControl.Controls("ViewProperties"), Nothing) Then
          Return CType(CType(Editor.LayoutControl.Controls("ViewProperties"), DevExpress.XtraGrid.GridControl).MainView, GridView)
        Else
          Return Nothing
        End If
      End Get
    End Property

    Private WithEvents filter As oFilterEditorControl
    Public ReadOnly Property FilterControl As oFilterEditorControl
      Get
        If Not Equals(Editor.LayoutControl.Controls("Criteria"), Nothing) Then
          Return CType(Editor.LayoutControl.Controls("Criteria"), oFilterEditorControl)
        Else
          Return Nothing
        End If
      End Get
    End Property


    ''' <summary>
    ''' Requires ItemsView to be non-Nothing. It hooks the shared popup-menu and key handlers, then
    ''' makes the grid editable with single-cell focus and auto-width columns, the opposite of the
    ''' preview grid.
    ''' </summary>
    Private Sub InitGrid()

      ItemsView.GridControl.UseEmbeddedNavigator = True
      AddHandler ItemsView.GridControl.EmbeddedNavigator.ButtonClick, AddressOf EmbededNavigator_ButtonClick
      AddHandler ItemsView.PopupMenuShowing, AddressOf Utils.DevX.Grid.View_PopupMenuShowing
      AddHandler ItemsView.GridControl.ProcessGridKey, AddressOf Utils.DevX.Grid.gridControl_ProcessGridKey

      With ItemsView
        With .OptionsSelection
          .EnableAppearanceFocusedCell = True
          .EnableAppearanceFocusedRow = False
          .MultiSelect = False
        End With
        With .OptionsView
          .ShowGroupPanel = False
          .ColumnAutoWidth = True
        End With
        With .OptionsCustomization
        End With
      End With

      With ItemsView
        With .OptionsBehavior
          .Editable = True
        End With
      End With


    End Sub


    Private Sub EmbededNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs)
      Select Case e.Button.ButtonType

      End Select
    End Sub


  End Class

  <oHelperInfos(GetType(Data.PersistentObjects.Model.VoipAccount))> Public Class VoipAccount
    Inherits RecordEditorHelper

    Public Sub New(Editor As oRecordEditor)
      MyBase.New(Editor)
      Editor_OnLoad()
    End Sub

    ''' <summary>
    ''' Both bars get the same scale: 0 to 250 with a tick every 10, giving 26 ticks. Arrow keys
    ''' move by 10 and page keys by 50, and labels are drawn even for hidden ticks. The method
    ''' throws if either control is missing from the layout.
    ''' </summary>
    Public Sub Editor_OnLoad()
      With SpkVol
        With .Properties
          .TickFrequency = 10
          .Minimum = 0
          .Maximum = 250
          .SmallChange = 10
          .LargeChange = 50
          .ShowValueToolTip = True
          .ShowLabels = True
          .ShowLabelsForHiddenTicks = True
        End With
      End With
      With MicVol
        With .Properties
          .TickFrequency = 10
          .Minimum = 0
          .Maximum = 250
          .SmallChange = 10
          .LargeChange = 50
          .ShowValueToolTip = True
          .ShowLabels = True
          .ShowLabelsForHiddenTicks = True
        End With
      End With
    End Sub

    ''' <summary>
    ''' The layout control is converted implicitly to the property type and is Nothing when no
    ''' control has this name.
    ''' </summary>
    Private ReadOnly Property SpkVol As oTrackBar
      Get
        Return Editor.LayoutControl.Controls("VoipAccounts_SpkVol")
      End Get
    End Property

    Private ReadOnly Property MicVol As oTrackBar
      Get
        Return Editor.LayoutControl.Controls("VoipAccounts_MicVol")
      End Get
    End Property

    Private ReadOnly Property AudioIn As oLookUpEdit
      Get
        Return Editor.LayoutControl.Controls("VoipAccounts_AudioIn")
      End Get
    End Property

    Private ReadOnly Property AudioOut As oLookUpEdit
      Get
        Return Editor.LayoutControl.Controls("VoipAccounts_AudioOut")
      End Get
    End Property

  End Class

End Namespace
