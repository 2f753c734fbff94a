' Looks up the address of a bound persistent object with a geocoding web query, loads the XML
' reply into the Geocode dataset, and moves an attached map to the focused result. Setting Row
' builds an address line from the object's fields through GetAddress, GetAreaCode, GetArea and
' GetCity, writes it to the address editor and runs FindAddress. Edits typed into the editor also
' run FindAddress. When the grid view's focused row changes, that row is wrapped as GeocodeRow and
' its location is pushed to Map, if a map is assigned.
Imports DevExpress.XtraEditors
Imports NortaVan.Data.PersistentObjects.Model
Imports System.Data
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Text
Imports DevExpress.Utils
Imports DevExpress.Xpo.Metadata

Public Class uc_Geocode
    Inherits oXtraUserControl

    Public Sub New()
        MyBase.New
        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Empty editor text clears Geocode and returns without a query. Otherwise the editor text is
    ''' sent unchanged as the address. The wait cursor is shown only while that string is built, not
    ''' during the web query.
    ''' </summary>
    Protected Friend Sub FindAddress()
        Dim address As String = String.Empty
        If String.IsNullOrEmpty(dx_te_Address.Text) Then
            Geocode.Clear()
            Exit Sub
        End If
        Try
            If Not FindForm() Is Nothing Then Me.FindForm.Cursor = Cursors.WaitCursor
            Dim AddressString As String = String.Empty
            Dim streetName As String = String.Empty
            Dim streetNumber As String = String.Empty
            Dim postalCode As String = String.Empty
            Dim locality As String = String.Empty
            Dim builderAddress As New StringBuilder()

            If Not dx_te_Address.Text = String.Empty Then
                AddressString = dx_te_Address.Text
                builderAddress.Append(AddressString)
            End If

            address = builderAddress.ToString
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, "Unable to Retrieve Map")
        Finally
            If Not FindForm() Is Nothing Then Me.FindForm.Cursor = Cursors.Default
        End Try
        ' The reply is read into a new DataSet with XmlReadMode.Auto, so the schema is inferred
        ' from the XML. Geocode is cleared before the merge so results from the previous search
        ' don't remain.
        Try
            Using t As New DataSet()
                t.ReadXml(Google.GetStream(address, UIHelper.GIS_Google_Api_Key_Geocoding, Nothing), XmlReadMode.Auto)
                Geocode.Clear()
                Geocode.Merge(t.Tables("GeocodeResponse"))
                ' The status in the first GeocodeResponse row decides what happens, and only OK
                ' merges the result tables. ZERO_RESULTS leaves only the response table and shows
                ' nothing. The other listed statuses show a message, and an unlisted status does
                ' nothing.
                Select Case Geocode.GeocodeResponse.Rows(0)("status").ToString
                    Case GeocoderStatus.OK.ToString
                        ' Constraints are off during the merges so the child tables can be merged
                        ' before their parent result rows. Turning them back on revalidates the
                        ' data and throws on a violation, which the Catch below reports.
                        Geocode.EnforceConstraints = False
                        Geocode.Merge(t.Tables("address_component"))
                        Geocode.Merge(t.Tables("type"))
                        Geocode.Merge(t.Tables("geometry"))
                        Geocode.Merge(t.Tables("location"))
                        Geocode.Merge(t.Tables("result"))
                        Geocode.EnforceConstraints = True
                    Case GeocoderStatus.ZERO_RESULTS.ToString
                    Case GeocoderStatus.OVER_QUERY_LIMIT.ToString
                        UIHelper.ShowMessageBox("Αναζήτηση διευθύνσεων", "Εχετε υπερβεί το μέγιστο αριθμό αναζητήσεων", MessageBoxButtons.OK, MessageBoxIcon.None)
                    Case GeocoderStatus.REQUEST_DENIED.ToString
                        UIHelper.ShowMessageBox("Αναζήτηση διευθύνσεων", "Δεν είναι δυνατή η αναζήτηση", MessageBoxButtons.OK, MessageBoxIcon.None)
                    Case GeocoderStatus.INVALID_REQUEST.ToString
                        UIHelper.ShowMessageBox("Αναζήτηση διευθύνσεων", "Συντακτικό σφάλμα αναζήτησης", MessageBoxButtons.OK, MessageBoxIcon.None)
                End Select
            End Using
        Catch ex As Exception
            ' Any failure, from fetching the stream, reading the XML or merging, ends up here as a
            ' message box and leaves Geocode partly filled or cleared.
            UIHelper.ShowMessageBox("Εντοπισμός διεύθυνσης", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.None)
        End Try

    End Sub

    Private _FixAddress As Boolean
    Protected Friend Property FixAddress() As Boolean
        Get
            Return _FixAddress
        End Get
        Set(ByVal value As Boolean)
            _FixAddress = value
        End Set
    End Property


    Protected _Row As Object
    ''' <summary>
    ''' Setting Row immediately starts a web query. For example, a Customer with Address "Main 5",
    ''' AreaCode "12345", region "Centre" and city "Town" gives "Main 5 12345 Centre Town" plus the
    ''' fixed suffix. Parts that are Nothing format as empty, leaving extra spaces. The edit handler
    ''' searches only while the editor is active, so FindAddress is called here explicitly.
    ''' </summary>
    Public Property Row As Object
        Get
            Return _Row
        End Get
        Set(value As Object)
            _Row = value
            dx_te_Address.EditValue = String.Format("{0} {1} {2} {3},Ελλάδα", GetAddress, GetAreaCode, GetArea, GetCity)
            FindAddress()
        End Set
    End Property

    ''' <summary>
    ''' The member read depends on the class. A class whose direct base class is Auxiliary uses
    ''' DESCRIPTION, Customer uses Address and Address uses Name. Any other class, or no Row, gives
    ''' Nothing.
    ''' </summary>
    Private Function GetAddress() As String
        Dim Value As String = Nothing
        If Not Row Is Nothing Then
            If CType(Row.ClassInfo, XPClassInfo).BaseClass.FullName = "NortaVan.Data.PersistentObjects.Model.Auxiliary" Then
                Value = Row.GetMemberValue("DESCRIPTION")
            ElseIf CType(Row.ClassInfo, XPClassInfo).FullName = "NortaVan.Data.PersistentObjects.Model.Customer" Then
                Value = Row.GetMemberValue("Address")
            ElseIf CType(Row.ClassInfo, XPClassInfo).FullName = "NortaVan.Data.PersistentObjects.Model.Address" Then
                Value = Row.GetMemberValue("Name")
            End If
        End If
        Return Value
    End Function
    ''' <summary>
    ''' Only a Customer yields an area, taken from its Region's DESCRIPTION. A missing Region, or
    ''' one whose OID is the empty Guid, gives Nothing.
    ''' </summary>
    Private Function GetArea() As String
        Dim Value As String = Nothing
        If Not Row Is Nothing Then
            If CType(Row.ClassInfo, XPClassInfo).BaseClass.FullName = "NortaVan.Data.PersistentObjects.Model.Auxiliary" Then
            ElseIf CType(Row.ClassInfo, XPClassInfo).FullName = "NortaVan.Data.PersistentObjects.Model.Customer" Then
                Dim r As Region = Row.GetMemberValue("Region")
                If Not r Is Nothing Then
                    If r.OID <> Guid.Empty Then
                        Value = DirectCast(r, Auxiliary).DESCRIPTION
                    Else
                        Value = Nothing
                    End If
                ElseIf True Then
                    Value = Nothing
                End If
            End If
        End If
        Return Value
    End Function

    ''' <summary>
    ''' Only a Customer yields a value, from its AreaCode member. Every other class gives Nothing.
    ''' </summary>
    Private Function GetAreaCode() As String
        Dim Value As String = Nothing
        If Not Row Is Nothing Then
            If CType(Row.ClassInfo, XPClassInfo).BaseClass.FullName = "NortaVan.Data.PersistentObjects.Model.Auxiliary" Then
            ElseIf CType(Row.ClassInfo, XPClassInfo).FullName = "NortaVan.Data.PersistentObjects.Model.Customer" Then
                Value = Row.GetMemberValue("AreaCode")
            End If
        End If
        Return Value
    End Function

    ''' <summary>
    ''' For a Customer, this follows Region, then City, then DESCRIPTION, and gives an empty string
    ''' when Region or City is missing. For other classes it gives Nothing, which formats the same
    ''' way.
    ''' </summary>
    Private Function GetCity() As String
        Dim Value As String = Nothing
        If Not Row Is Nothing Then
            If CType(Row.ClassInfo, XPClassInfo).BaseClass.FullName = "NortaVan.Data.PersistentObjects.Model.Auxiliary" Then
            ElseIf CType(Row.ClassInfo, XPClassInfo).FullName = "NortaVan.Data.PersistentObjects.Model.Customer" Then
                If Not Row.GetMemberValue("Region") Is Nothing AndAlso Not Row.GetMemberValue("Region").GetMemberValue("City") Is Nothing Then
                    Value = Row.GetMemberValue("Region").GetMemberValue("City").GetMemberValue("DESCRIPTION")
                Else
                    Value = ""
                End If
            End If
        End If
        Return Value
    End Function


    ''' <summary>
    ''' Only the focus-change handler sets this field. It is Nothing when no data row is focused.
    ''' </summary>
    Private _GeocodeRow As Object
    Public ReadOnly Property GeocodeRow As Object
        Get
            Return _GeocodeRow
        End Get
    End Property

    ''' <summary>
    ''' e.Row is a DataRowView only when the view is bound to a DataTable. Anything else clears
    ''' GeocodeRow. The map moves to the location text converted by Google.StringToGeoPoint.
    ''' </summary>
    Private Sub dx_Views_Main_FocusedRowObjectChanged(sender As Object, e As FocusedRowObjectChangedEventArgs) Handles dx_Views_Main.FocusedRowObjectChanged
        Dim rowView As DataRowView = TryCast(e.Row, DataRowView)
        Dim selectedRow As Object = If(rowView Is Nothing, Nothing, rowView.Row)
        If Not selectedRow Is Nothing Then
            _GeocodeRow = New GeocodeRow(selectedRow)
            If Not Map Is Nothing = True Then
                Map.CurrentLocation = Google.StringToGeoPoint(CType(GeocodeRow, GeocodeRow).location.ToString)
            End If
        Else
            _GeocodeRow = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Map is optional. With no map assigned, focus changes only update GeocodeRow.
    ''' </summary>
    Private _map As oMapControl
    Public Property Map As oMapControl
        Get
            Return _map
        End Get
        Set(value As oMapControl)
            _map = value
        End Set
    End Property

    ''' <summary>
    ''' Changes made from code, such as in the Row setter, are skipped here. Every change made while
    ''' the editor is active starts a new web query.
    ''' </summary>
    Private Sub Editors_EditValueChanged(sender As Object, e As EventArgs) Handles dx_te_Address.EditValueChanged
        If dx_te_Address.IsEditorActive Then FindAddress()
    End Sub
End Class
