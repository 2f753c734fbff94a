Public Class CustomerDetails

    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.PageGroup

    Friend WithEvents ImageCollection As DevExpress.Utils.ImageCollection
    Private components As System.ComponentModel.IContainer
    Private Captions() As String = New String() {"Ραντεβού", "Είδη", "Παραλαβές", "Παραδόσεις", "Κλήσεις", "Μηνύματα", "Σημειώσεις"}
    Private Path As String = "CallCenter\ShowAll"
    Public Enum View As Integer

        Apps
        Carpets
        Receipts
        Deliveries
        Calls
        Messages
        Notes

    End Enum
    Sub New()
        MyBase.New(UiHelper.Manager.Container)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Me.DesignMode Then Return
        For Each i As View In System.Enum.GetValues(GetType(View))

            Dim g As DevExpress.XtraGrid.GridControl = Me.GetGrid(i)
            Dim d = UiHelper.View.AddDocument(g, Nothing)
            With d
                .Tag = i
                .Image = Me.ImageCollection.Images(i)
            End With

            Me.Items.Add(d)

        Next
    End Sub
    Private Function GetGrid(View As View) As DevExpress.XtraGrid.GridControl
        Dim Result As DevExpress.XtraGrid.GridControl = Nothing
        If Not Me.Grids.ContainsKey(View) Then


            Result = New DevExpress.XtraGrid.GridControl
            With Result

                Dim i As New DevExpress.XtraGrid.Views.Grid.GridView
                i.Name = View.ToString
                i.Tag = String.Format("{0}\{1}.xml", Me.Path, View.ToString)
                .MainView = i
            End With
            Try
                NortaVan.Utils.DevX.Grid.Initialize(Result.MainView, "CallCenter")
            Catch ex As Exception
                UiHelper.ShowMessageBox("Φόρτωση εμφάνισης", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End Try
            Me.Grids.Add(View, Result)
        Else
            Result = Me.Grids(View)
        End If
        Return Result
    End Function
    Private _Grids As Dictionary(Of View, DevExpress.XtraGrid.GridControl)
    Private ReadOnly Property Grids As Dictionary(Of View, DevExpress.XtraGrid.GridControl)
        Get
            If Object.Equals(Me._Grids, Nothing) Then
                Me._Grids = New Dictionary(Of View, DevExpress.XtraGrid.GridControl)
                Me._Grids.Add(CustomerDetails.View.Carpets, Me.idx_Carpets)
            End If
            Return Me._Grids
        End Get
    End Property
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CustomerDetails))
        Me.ImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'ImageCollection
        '
        Me.ImageCollection.ImageStream = CType(resources.GetObject("ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Protected WithEvents _idx_Carpets As DevExpress.XtraGrid.GridControl
    Protected Friend ReadOnly Property idx_Carpets As DevExpress.XtraGrid.GridControl
        Get
            If Object.Equals(Me._idx_Carpets, Nothing) Then
                Me._idx_Carpets = New DevExpress.XtraGrid.GridControl
                With Me._idx_Carpets
                    .Dock = DockStyle.Fill
                    Dim v As New DevExpress.XtraGrid.Views.Grid.GridView
                    v.Name = "Carpets"
                    v.Tag = String.Format("{0}\Carpets.xml", Me.Path)
                    .MainView = v
                End With
                With DirectCast(Me._idx_Carpets.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                    .RowHeight = 35
                    .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
                    With .OptionsBehavior
                        .Editable = False
                    End With
                    With .OptionsView
                        .ColumnAutoWidth = False
                    End With
                    With .OptionsSelection
                        .EnableAppearanceFocusedCell = False
                        .EnableAppearanceFocusedRow = True
                        .MultiSelect = True
                        .MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
                    End With

                    Utils.DevX.Grid.Initialize(Me._idx_Carpets.MainView, "CallCenter")
                End With
            End If
            Return Me._idx_Carpets
        End Get
    End Property
    Private _Customer As Data.PersistentObjects.Model.Customer
    Private ReadOnly Property Customer() As Data.PersistentObjects.Model.Customer
        Get
            Return Me._Customer
        End Get
    End Property
End Class
