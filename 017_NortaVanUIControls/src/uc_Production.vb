' A user control that shows a production grid of carpets and fills the grid's in-place lookup
' editors with OID/DES pairs. On Load, InitializeCombos binds each repository editor to its
' source. Most sources are DataTables built on first read and cached in private fields, taken from
' resource strings or from XPO queries run through one lazily created unit of work. MainGrid
' rewrites the column field names before it hands out the grid. UpdateTodayTile counts today's
' packed carpets in whatever the grid is bound to.
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports DevExpress.Xpo
Imports D = DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports NortaVan.Core.Resources
Imports DevExpress.XtraEditors.Controls
Imports NortaVan.Core.General
Public Class uc_Production
    Private _uow As oUnitOfWork
    Private ReadOnly Property uow As oUnitOfWork
        Get
            ' Created on first read and then reused, so every XPQuery in this control runs against
            ' the same unit of work.
            If Equals(_uow, Nothing) Then
                _uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            End If
            Return _uow
        End Get
    End Property
    ''' <summary>
    ''' Lookup tables cached per control instance; each is filled once by its property below and
    ''' never rebuilt.
    ''' </summary>
    Private _categories As DataTable
    Private _krosia As DataTable
    Private _relia As DataTable
    Private _remarks As DataTable
    Private _Statuses As DataTable
    Private _ergasies As DataTable

    Public Sub New()
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The production grid as a program takes it that binds the scanned carpets themselves, not
    ''' CheckCarpet rows: the columns then read the carpet's own fields.
    ''' </summary>
    Public ReadOnly Property MainGrid As DevExpress.XtraGrid.GridControl
        Get
            ' Reading this property changes the view's bindings. For example, "PlcCarpet.Packed"
            ' becomes "Packed". A second read leaves names unchanged because the prefix is already
            ' gone.
            For Each column As DevExpress.XtraGrid.Columns.GridColumn In GridView.Columns
                column.FieldName = column.FieldName.Replace("PlcCarpet.", "")
            Next
            Return GridControl
        End Get
    End Property
    ''' <summary>The production grid's view.</summary>
    Public ReadOnly Property MainView As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
        Get
            Return GridView
        End Get
    End Property

    ''' <summary>
    ''' Shows on the today tile how many of the grid's carpets were packed today.
    ''' </summary>
    Public Sub UpdateTodayTile()
        ' A DataSource that is not an IEnumerable, including Nothing, gives a count of 0.
        Dim rows = TryCast(GridControl.DataSource, IEnumerable)
        ' OfType drops any items that are not ScannedCarpet. Comparing only the Date part ignores
        ' the time, so a carpet packed today at 23:59 counts and one packed yesterday does not.
        Dim today As Integer = If(rows Is Nothing, 0, rows.OfType(Of Data.PersistentObjects.Model.ScannedCarpet)().Count(Function(c) c.Packed.Date = Date.Today))
        ' The tile shows the fixed label followed by the count, for example "Σήμερα: 12".
        TodayItem.Text = $"Σήμερα: {today}"
    End Sub
    Private Sub uc_Production_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The editors must be filled before the grid shows values, or they would display raw codes
        ' instead of descriptions.
        Call InitializeCombos()

    End Sub
    Private Sub InitializeCombos()
        ' Unlike the other lookups, this query is not cached; CODE is cast to Integer so it can
        ' match the integer values stored in the grid.
        ri_Collaborators.DataSource = (From c In New XPQuery(Of Data.PersistentObjects.Model.Collaborator)(uow)
                                       Select OID = CType(c.CODE, Integer), DES = c.DESCRIPTION).ToList

        ' The editor stores the OID in the cell and displays the matching DES text.
        ri_Collaborators.ValueMember = "OID"
        ri_Collaborators.DisplayMember = "DES"

        ri_Ergasies.DataSource = Ergasies
        ri_Ergasies.ValueMember = "OID"
        ri_Ergasies.DisplayMember = "DES"


        ri_Categories.DataSource = Categories
        ri_Categories.ValueMember = "OID"
        ri_Categories.DisplayMember = "DES"

        ri_Reli.DataSource = Relia
        ri_Reli.ValueMember = "OID"
        ri_Reli.DisplayMember = "DES"

        ri_Krosi.DataSource = Krosia
        ri_Krosi.ValueMember = "OID"
        ri_Krosi.DisplayMember = "DES"

        ri_remarks.DataSource = Remarks
        ri_remarks.ValueMember = "OID"
        ri_remarks.DisplayMember = "DES"


        ' The images live only in this collection, which the status editor then owns through
        ' LargeImages.
        Dim imageCollection As New DevExpress.Utils.ImageCollection With {.ImageSize = New Size(24, 24)}

        ri_Status.LargeImages = imageCollection


        For Each m As iCarpetState In [Enum].GetValues(GetType(iCarpetState))
            Dim item As ImageComboBoxItem = New ImageComboBoxItem()
            With item
                ' Add returns the new image's position, so each item's ImageIndex points at its
                ' own image. Both the image and the description are looked up by the enum member's
                ' name.
                .ImageIndex = imageCollection.Images.Add(CType(Core.Resources.Images.iCarpetStateImages.ResourceManager.GetObject(m.ToString), Image))
                .Value = m
                .Description = Core.Resources.Enumerations.iCarpetState.ResourceManager.GetString(m.ToString)
            End With
            ri_Status.Items.Add(item)
        Next


    End Sub

#Region "Lookup Tables"

    Private ReadOnly Property Remarks As DataTable
        Get
            If _remarks Is Nothing Then
                _remarks = New DataTable With {.TableName = "Remarks"}
                ' OID is first declared unique and then relaxed at 122 after the column is added.
                ' As a result, duplicate PLC codes become separate rows instead of raising a
                ' constraint error.
                Dim dcOID = New DataColumn With {.Unique = True, .DataType = GetType(Short), .ColumnName = "OID"}
                Dim dcDES = New DataColumn With {.Unique = False, .DataType = GetType(String), .ColumnName = "DES"}

                _remarks.Columns.Add(dcOID)
                _remarks.Columns.Add(dcDES)

                dcOID.Unique = False

                ' PLC_CODE is converted to Short to match the column type declared above.
                Dim plcRemarks = (From o In New XPQuery(Of Data.PersistentObjects.Model.PlcRemark)(uow)
                                  Select OID = Convert.ToInt16(o.PLC_CODE), DES = o.DESCRIPTION).ToList

                For Each remark In plcRemarks
                    _remarks.Rows.Add(New Object() {remark.OID, remark.DES})
                Next

            End If
            Return _remarks
        End Get
    End Property
    Private ReadOnly Property Ergasies As DataTable
        Get
            If _ergasies Is Nothing Then
                _ergasies = New DataTable With {.TableName = "Ergasies"}
                Dim dcOID = New DataColumn With {.Unique = True, .DataType = GetType(Short), .ColumnName = "OID"}
                Dim dcDES = New DataColumn With {.Unique = False, .DataType = GetType(String), .ColumnName = "DES"}

                _ergasies.Columns.Add(dcOID)
                _ergasies.Columns.Add(dcDES)

                For Each er In [Enum].GetValues(GetType(Core.General.Ergasies))
                    ' The key is built from the enum's numeric value padded to two digits. For
                    ' example, 5 gives "ER_05". Values without a resource string are skipped.
                    Dim sr = String.Format("ER_{0:00}", CShort(er))
                    Dim rs = Core.Resources.Ergasies.ResourceManager.GetString(sr)
                    If Not Equals(rs, Nothing) Then
                        _ergasies.Rows.Add(New Object() {er, rs})
                    End If
                Next
            End If
            Return _ergasies
        End Get
    End Property
    Private ReadOnly Property Categories As DataTable
        Get
            If _categories Is Nothing Then
                _categories = New DataTable With {.TableName = "Categories"}
                Dim dcOID = New DataColumn With {.Unique = True, .DataType = GetType(Short), .ColumnName = "OID"}
                Dim dcDES = New DataColumn With {.Unique = False, .DataType = GetType(String), .ColumnName = "DES"}

                _categories.Columns.Add(dcOID)
                _categories.Columns.Add(dcDES)

                ' This probes every code from 1 to 3000 and keeps only those with a resource
                ' entry. The format pads to at least two digits, so 7 gives "CAT_07" and 123 gives
                ' "CAT_123". Codes above 3000 never appear.
                For ic = 1 To 3000
                    Dim sr = String.Format("CAT_{0:00}", ic)
                    Dim rs = Core.Resources.Categories.ResourceManager.GetString(sr)
                    If Not Equals(rs, Nothing) Then
                        _categories.Rows.Add(New Object() {ic, rs})
                    End If
                Next
            End If
            Return _categories
        End Get
    End Property
    Private ReadOnly Property Krosia As DataTable
        Get
            If _krosia Is Nothing Then
                _krosia = New DataTable With {.TableName = "Krosia"}
                Dim dcOID = New DataColumn With {.Unique = True, .DataType = GetType(Short), .ColumnName = "OID"}
                Dim dcDES = New DataColumn With {.Unique = False, .DataType = GetType(String), .ColumnName = "DES"}

                _krosia.Columns.Add(dcOID)
                _krosia.Columns.Add(dcDES)

                ' Fixed range 0 to 20, giving keys "KR_00" through "KR_20". Missing keys are
                ' skipped, so the table may have gaps.
                For ic = 0 To 20
                    Dim sr = String.Format("KR_{0:00}", ic)
                    Dim rs = Core.Resources.RalvoRix.Krosi.ResourceManager.GetString(sr)
                    If Not Equals(rs, Nothing) Then
                        _krosia.Rows.Add(New Object() {ic, rs})
                    End If
                Next
            End If
            Return _krosia
        End Get

    End Property
    Private ReadOnly Property Relia As DataTable
        Get
            If _relia Is Nothing Then
                _relia = New DataTable With {.TableName = "Relia"}
                Dim dcOID = New DataColumn With {.Unique = True, .DataType = GetType(Short), .ColumnName = "OID"}
                Dim dcDES = New DataColumn With {.Unique = False, .DataType = GetType(String), .ColumnName = "DES"}

                _relia.Columns.Add(dcOID)
                _relia.Columns.Add(dcDES)

                ' Same pattern as Krosia, using "RL_" keys from the Reli resource.
                For ic = 0 To 20
                    Dim sr = String.Format("RL_{0:00}", ic)
                    Dim rs = Core.Resources.RalvoRix.Reli.ResourceManager.GetString(sr)
                    If Not Equals(rs, Nothing) Then
                        _relia.Rows.Add(New Object() {ic, rs})
                    End If
                Next
            End If
            Return _relia
        End Get

    End Property
    Private ReadOnly Property Statuses As DataTable
        Get
            If _Statuses Is Nothing Then
                _Statuses = New DataTable With {.TableName = "Statuses"}
                Dim dcOID = New DataColumn With {.Unique = True, .DataType = GetType(Short), .ColumnName = "OID"}
                Dim DcDES = New DataColumn With {.Unique = False, .DataType = GetType(String), .ColumnName = "DES"}

                _Statuses.Columns.Add(dcOID)
                _Statuses.Columns.Add(DcDES)

                ' One row per carpet state, keyed by the enum value. Unlike the other tables, a
                ' state with no resource text still gets a row, with no description.
                For Each item As iCarpetState In [Enum].GetValues(GetType(iCarpetState))
                    _Statuses.Rows.Add(New Object() {item,
                                                     Core.Resources.Enumerations.iCarpetState.ResourceManager.GetString(item.ToString)})
                Next
            End If
            Return _Statuses
        End Get
    End Property

#End Region


End Class
