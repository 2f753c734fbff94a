' Builds a single-choice dropdown for one XPO member, with typing disabled. For an enum member,
' the enum's values become the items. Otherwise, the oColumnRole attribute's role selects a
' generated list: a span of years, persistent type names, installed printers, local IPv4
' addresses, or file-filter patterns. The owner class's entry method is checked only on the
' non-enum path, so enum editors are never made read-only here.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo.Metadata
Imports NortaVan.Data.Controler
Imports NortaVan.Core.General
Public Class oComboBoxEdit
    Inherits ComboBoxEdit
    Sub New(ByVal Field As XPMemberInfo)
        Me.Name = UIHelper.FieldName(Field)
        Me.EnterMoveNextControl = True
        Me.Tag = Field.Name
        Me.MinimumSize = New Size(0, 38)
        Me.MaximumSize = New Size(0, 38)
        ' Buffered mode raises EditValueChanged only once the value has stayed unchanged for one
        ' second.
        Me.Properties.EditValueChangedDelay = 1000
        Me.Properties.EditValueChangedFiringMode = EditValueChangedFiringMode.Buffered
        Me.Properties.TextEditStyle = TextEditStyles.HideTextEditor
        If Field.MemberType.IsEnum Then
            ' The items are the enum values themselves, not their names as strings.
            For Each item In [Enum].GetValues(Field.MemberType)
                Me.Properties.Items.Add(item)
            Next
        Else
            If Not object.Equals(Field.FindAttributeInfo("oColumnRole"), Nothing) Then
                Dim lookField As Attribute = Field.GetAttributeInfo("oColumnRole")
                Select Case CType(lookField, oColumnRole).Value
                    Case FieldRole.ΧΡΟΝΙΑ_ΜΑΚΡΙΝΑ
                        ' The range covers 23 years: if the current year is Y, the items run from
                        ' Y − 20 through Y + 2.
                        Dim FromYear As Int16 = Now.Year - 20
                        Dim ToYear = Now.Year + 2
                        For iYear As Int16 = FromYear To ToYear
                            Me.Properties.Items.Add(iYear)
                        Next
                    Case FieldRole.ΟΝΟΜΑ_XPOBJECT_TYPE
                        Dim objectType = DirectCast(lookField, oColumnRole).Type.GetCustomAttributes(GetType(DevExpress.Xpo.PersistentAttribute), False).FirstOrDefault
                        ' A persistent role type lists the OIDs of its direct subclasses.
                        ' Otherwise, the keys of the owner's model type collection are listed.
                        If Not object.Equals(objectType, Nothing) Then
                            Dim ObjTypes As List(Of KeyValuePair(Of String, Type)) = dbHelper.XPLiteObjects.Where(Function(o) o.Value.BaseType Is DirectCast(lookField, oColumnRole).Type).ToList
                            Dim dataSource As DataTable = NortaVan.Data.PersistentObjects.dbHelper.TableNames(ObjTypes)
                            For Each itemraw As DataRow In dataSource.Rows
                                Me.Properties.Items.Add(itemraw("OID"))
                            Next
                        ElseIf object.Equals(objectType, Nothing) Then
                            For Each item In dbHelper.ModelTypesCollection(DirectCast(lookField, oColumnRole).Owner)
                                Me.Properties.Items.Add(item.Key)
                            Next
                        End If
                    Case FieldRole.ΕΚΤΥΠΩΤΕΣ
                        For Each item In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                            Me.Properties.Items.Add(item)
                        Next
                    Case FieldRole.ΔΙΕΥΘΥΝΣΗ_TCP_IP
                        ' Only addresses that parse as IPv4 are added. A failure on one address is
                        ' swallowed and the loop continues.
                        Dim ipAddresses() As Net.IPAddress = Net.Dns.GetHostAddresses(Net.Dns.GetHostName)
                        For i = 0 To ipAddresses.Count - 1
                            Try
                                Dim sIp As String = ipAddresses(i).ToString
                                Dim ip As Net.IPAddress = Nothing
                                If Net.IPAddress.TryParse(ipAddresses(i).ToString, ip) Then
                                    If Not object.Equals(ip, Nothing) AndAlso ip.AddressFamily = Net.Sockets.AddressFamily.InterNetwork Then
                                        Me.Properties.Items.Add(ip.ToString)
                                    End If
                                End If
                            Catch ex As Exception

                            End Try
                        Next
                    Case FieldRole.ΑΡΧΕΙΟ_ΔΕΔΟΜΕΝΩΝ
                        ' Nine entries, each in "description|pattern" file-dialog filter form.
                        Dim arrVal(8) As String
                        arrVal(0) = "Αρχεία sqlite (*.db3)|*.db*"
                        arrVal(1) = "Αρχεία Access (*.mdb)|*.mdb"
                        arrVal(2) = "Νεότερα Αρχεία Access (*.accdb)|*.accdb"
                        arrVal(3) = "Αρχεία Excel (*.csv)|*.csv"
                        arrVal(4) = "Αρχεία Excel (*.xls)|*.xls"
                        arrVal(5) = "Αρχεία Excel (*.xlsx)|*.xlsx"
                        arrVal(6) = "Αρχεία κειμένου (*.txt)|*.txt"
                        arrVal(7) = "Αρχεία κειμένου (*.log)|*.log"
                        arrVal(8) = "Λοιπά αρχεία (*.*)|*.*"
                        For Each item In arrVal
                            Me.Properties.Items.Add(item)

                        Next
                End Select

            End If
            ' The entry method is read from the owning class, not from the field, unlike the
            ' per-field attribute that oCheckedComboBoxEdit uses.
            Dim fEntryMethod As oEntryMethod = CType(Field.Owner.FindAttributeInfo(GetType(oEntryMethod)), oEntryMethod)
            If Not object.Equals(fEntryMethod, Nothing) AndAlso fEntryMethod.Value = EntryMethod.VisibleOnly Then
                Me.ReadOnly = True
            End If
        End If
    End Sub
End Class
