' Binds the lookup editors of a banded grid for collaborators, carpet states, remarks and
' categories, and blanks placeholder dates in date columns. The Load handler calls
' InitializeCombos, which reads from one lazily created unit of work shared by all queries.
' Remarks and UltraCategories each build a two-column DataTable on first read and return the
' cached table afterwards. If a load fails, a message box appears and the table keeps whatever
' rows were added before the error.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects

Public Class uc_UltraMobile

#Region "Properties"

  Public ReadOnly Property uow As oUnitOfWork
    Get
      ' Creates the unit of work on first access and reuses it afterwards, so every query below
      ' runs through the same instance.
      If Object.Equals(_uow, Nothing) Then _uow = dbHelper.NewUnitOfWork
      Return _uow
    End Get
  End Property
  Private _uow As oUnitOfWork

#End Region

#Region "System event handlers"

  Private Sub uc_UltraMobile_Load(sender As Object, e As EventArgs) Handles Me.Load
    InitializeCombos()
  End Sub

#End Region

#Region "Methods"

  Private Sub InitializeCombos()
    ' Each collaborator's CODE is converted to an Integer key, so the editor stores that key and
    ' shows the description.
    ri_Collaborators.DataSource = (uow.Query(Of Collaborator).Select(Function(x) New With {.OID = CType(x.CODE, Integer), .DES = x.DESCRIPTION}).ToList)
    ri_Collaborators.ValueMember = "OID"
    ri_Collaborators.DisplayMember = "DES"

    Dim ic As New ImageCollection() With {.ImageSize = New System.Drawing.Size(24, 24)}
    ri_Status.LargeImages = SvgImageCollection
    For Each _state As iCarpetState In System.Enum.GetValues(GetType(iCarpetState))
      Dim item As ImageComboBoxItem = New ImageComboBoxItem()
      With item
        ' Finds the image by matching the enum member's name against the SVG collection keys; a
        ' state with no matching key gets index -1.
        .ImageIndex = SvgImageCollection.Keys.ToList.IndexOf(_state.ToString)
        .Value = _state
        ' Uses a resource string keyed by the enum member's name as the text shown for the state.
        .Description = NortaVan.Core.Resources.Enumerations.iCarpetState.ResourceManager.GetString(_state.ToString)
      End With

      ri_Status.Items.Add(item)
    Next
    ' Reading Remarks here triggers its one-time load.
    ri_remarks.DataSource = Remarks
    ri_remarks.ValueMember = "OID"
    ri_remarks.DisplayMember = "DES"
    col_UltraRemark.ColumnEdit = ri_remarks

    ri_UltraCategory.DataSource = UltraCategories
    ri_UltraCategory.ValueMember = "OID"
    ri_UltraCategory.DisplayMember = "DES"
    col_UltraCategory.ColumnEdit = ri_UltraCategory
  End Sub

#End Region

Private _remarks As DataTable

  Private ReadOnly Property Remarks As DataTable
    Get
      If _remarks Is Nothing Then
        _remarks = New DataTable With {.TableName = "Remarks"}
        ' Because OID is unique, a duplicate PLC_CODE makes Rows.Add throw. The Catch below
        ' handles it, leaving the rows added so far.
        Dim dcOID As New DataColumn With {.Unique = True, .DataType = GetType(Short), .ColumnName = "OID"}
        Dim dcDESC As New DataColumn With {.Unique = False, .DataType = GetType(String), .ColumnName = "DES"}
        _remarks.Columns.Add(dcOID)
        _remarks.Columns.Add(dcDESC)
        Try
          Dim _remarkList = (From o In uow.Query(Of PlcRemark)()
                             Select New With {.OID = Convert.ToInt16(o.PLC_CODE), .DES = o.DESCRIPTION}).ToList
          For Each remark In _remarkList
            _remarks.Rows.Add(New Object() {remark.OID, remark.DES})
          Next
        Catch ex As Exception
          UiHelper.ShowMessageBox("Φόρτωση πίνακα παρατηρήσεων", ex.Message)
        End Try
      End If
      Return _remarks
    End Get
  End Property

  Private _ultracategory As DataTable

  Private ReadOnly Property UltraCategories As DataTable
    Get
      If _ultracategory Is Nothing Then
        _ultracategory = New DataTable With {.TableName = "UltraCategories"}
        Dim dcOID As New DataColumn With {.Unique = True, .DataType = GetType(Short), .ColumnName = "OID"}
        Dim dcDES As New DataColumn With {.Unique = False, .DataType = GetType(String), .ColumnName = "DES"}
        _ultracategory.Columns.Add(dcOID)
        _ultracategory.Columns.Add(dcDES)
        Try
          Dim _categoryList = (From o In uow.Query(Of Categorie)()
                               Where o.PLC_CODE <> 0
                               Select New With {.OID = Convert.ToInt16(o.PLC_CODE), .DES = o.DESCRIPTION}).ToList
          For Each cat In _categoryList
            _ultracategory.Rows.Add(New Object() {cat.OID, cat.DES})
          Next
        Catch ex As Exception
          UiHelper.ShowMessageBox("Φόρτωση πίνακα κατηγοριών", ex.Message)
        End Try
      End If
      Return _ultracategory
    End Get
  End Property

  Private Sub BandedGridView_CustomColumnDisplayText(sender As Object, e As CustomColumnDisplayTextEventArgs) Handles BandedGridView.CustomColumnDisplayText
    ' Only columns formatted as dates are checked.
    If e.Column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime Then
      ' Shows blank for the default date, 1 January 1900, and midnight on 1 January of the current
      ' year. For example, in 2030 a value of 1/1/2030 00:00 displays as empty.
      If CDate(e.Value) = #1/1/0001# Or
      CDate(e.Value) = #1/1/1900 12:00:00 AM# Or
      CDate(e.Value) = Date.MinValue Or
      CDate(e.Value) = New Date(Date.Today.Year, 1, 1, 0, 0, 0) Then
        e.DisplayText = String.Empty
      End If
    End If
  End Sub
End Class
