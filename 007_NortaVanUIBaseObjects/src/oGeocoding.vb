' A button editor bound to one field of a persistent object looks up geographic coordinates for
' that object. Its single find button opens a geocoding view through UIHelper.ShowGeoCode for the
' bound object, and passes OnSave and OnCancel as the callbacks that view invokes. OnSave writes
' the chosen location into latitude, longitude and found-as members whose names come from the
' editor's Tag. It can also fill AreaCode and an empty Address, then commits the binding and
' returns to the owning editor page. The click handler and both callbacks reach that page through
' Owner.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.Core.General

Public Class oGeocoding
    Inherits ButtonEdit

    ''' <summary>
    ''' Assigned only by the two-argument constructor; the click handler, OnSave and OnCancel all
    ''' reach the editor page through it.
    ''' </summary>
    Private Owner As oRecordEditor
    Dim field As DevExpress.Xpo.Metadata.XPMemberInfo
    Private c1 As String() = {"ά", "έ", "ή", "ί", "ό", "ύ", "ώ"}
    Private c2 As String() = {"α", "ε", "η", "ι", "ο", "υ", "ω"}

    Sub New(ByVal field As DevExpress.Xpo.Metadata.XPMemberInfo)
        Me.field = field
        Me.Name = UIHelper.FieldName(field)
        ' Tag keeps the raw member name because OnSave splits it on "_" to work out the names of
        ' the sibling coordinate members.
        Me.Tag = field.Name
        Me.Properties.Buttons.Clear()
        ' The default button is replaced by FindButton, so the click handler can recognise it by
        ' reference.
        Me.Properties.Buttons.Add(FindButton)

        Me.EnterMoveNextControl = True
        Me.Properties.TextEditStyle = TextEditStyles.Standard

        Me.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        ' A zero width leaves the width free, while the height is held between 24 and 38 pixels.
        Me.MinimumSize = New Drawing.Size(0, 24)
        Me.MaximumSize = New Drawing.Size(0, 38)
    End Sub

    Sub New(ByVal field As DevExpress.Xpo.Metadata.XPMemberInfo, ByVal Owner As oRecordEditor)
        Me.field = field
        Me.Owner = Owner
        Me.Name = UIHelper.FieldName(field)
        Me.Tag = field.Name
        Me.Properties.Buttons.Clear()
        Me.Properties.Buttons.Add(FindButton)

        Me.EnterMoveNextControl = True
        Me.Properties.TextEditStyle = TextEditStyles.Standard


        Me.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        Me.MinimumSize = New Drawing.Size(0, 24)
        Me.MaximumSize = New Drawing.Size(0, 38)


        ' The oEntryMethod attribute is read from the type that owns the member, and a Selection
        ' entry method makes the editor read-only.
        Dim objRO As oEntryMethod = DirectCast(DirectCast(field.Owner, DevExpress.Xpo.Metadata.XPTypeInfo).FindAttributeInfo(GetType(oEntryMethod)), oEntryMethod)
        If Not Object.Equals(objRO, Nothing) AndAlso objRO.Value = EntryMethod.Selection Then
            Me.ReadOnly = True
        ElseIf Not Object.Equals(objRO, Nothing) AndAlso objRO.Value = EntryMethod.Calculated Then
        End If

    End Sub

    Private _Geocode As EditorButton
    Private ReadOnly Property Geocode As EditorButton
        Get
            If Object.Equals(_Geocode, Nothing) Then
                Dim res As New System.ComponentModel.ComponentResourceManager(GetType(oGeocoding))
                _Geocode = New EditorButton(ButtonPredefines.Glyph, DirectCast(res.GetObject("oGeocoding.Properties.Appearance.Image"), Image), Nothing)
            End If
            Return _Geocode
        End Get
    End Property

    Private _FindButton As EditorButton
    Public ReadOnly Property FindButton As EditorButton
        Get
            ' The button is created once and cached, so every later access returns the same
            ' instance that Me_ButtonClick compares against.
            If _FindButton Is Nothing Then
                Dim res As New System.ComponentModel.ComponentResourceManager(GetType(oGeocoding))
                _FindButton = New EditorButton(ButtonPredefines.Glyph, DirectCast(res.GetObject("oGeocoding.Properties.Appearance.Image"), Image), Nothing)
            End If
            Return _FindButton
        End Get
    End Property


    Private Sub Me_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles Me.ButtonClick
        If e.Button Is FindButton Then
            ' Geocoding starts only when the EditValue binding has a data source, which is taken
            ' to be an XPBindingSource wrapping an XPCustomObject.
            If Not Object.Equals(Me.DataBindings("EditValue").DataSource, Nothing) Then
                UIHelper.ShowGeoCode(Owner.EditorPage, DirectCast(DirectCast(Me.DataBindings("EditValue").DataSource, XPBindingSource).DataSource, XPCustomObject), AddressOf Me.OnSave, AddressOf Me.OnCancel, True, False)
            End If

        End If
    End Sub

#Region "Geocoding"

    Sub OnSave(ByRef Row As GeocodeRow)
        Dim Obj = DirectCast(Me.DataBindings("EditValue").DataSource, XPBindingSource).DataSource
        ' Example: Tag "Home_Geo" gives the prefix "Home" and the members Home_Lat, Home_Lon and
        ' Home_FoundAs, while Tag "Location" gives Lat, Lon and FoundAs. A Tag with three or more
        ' parts matches neither case, so the names stay Nothing.
        Dim fArray As String() = Me.Tag.ToString.Split("_")
        Dim ObjectPrefix As String = Nothing


        Dim LatFieldName As String = Nothing
        Dim LonFieldName As String = Nothing
        Dim FoundAsFieldName As String = Nothing
        Select Case fArray.Count
            Case 1
                LatFieldName = "Lat"
                LonFieldName = "Lon"
                FoundAsFieldName = "FoundAs"
            Case 2
                ObjectPrefix = fArray(0)
                LatFieldName = String.Format("{0}_Lat", ObjectPrefix)
                LonFieldName = String.Format("{0}_Lon", ObjectPrefix)
                FoundAsFieldName = String.Format("{0}_FoundAs", ObjectPrefix)
        End Select

        ' Coordinates are stored as text with a comma as the decimal separator, so "37.98" is
        ' written as "37,98".
        Obj.SetMemberValue(LatFieldName, Row.location.lat.Replace(".", ","))
        Obj.SetMemberValue(LonFieldName, Row.location.lng.Replace(".", ","))
        Obj.SetMemberValue(FoundAsFieldName, Row.FormatedAddress)


        ' AreaCode is written only if the class declares that member and the row carries a value,
        ' with spaces removed, so "104 31" becomes "10431".
        Dim AreaCodeMember = DirectCast(Obj, XPCustomObject).ClassInfo.FindMember("AreaCode")
        If Not AreaCodeMember Is Nothing AndAlso Not Object.Equals(Row.Address.AreaCode, Nothing) Then
            Obj.SetMemberValue("AreaCode", Row.Address.AreaCode.Replace(" ", ""))
        End If

        Dim AddressFieldName As String = Nothing
        Dim AddressMember = DirectCast(Obj, XPCustomObject).ClassInfo.FindMember("Address")
        ' Address is filled only when it is Nothing or empty, which keeps an address the user
        ' already typed. The new value is the street and the number joined by a space.
        If Not AddressMember Is Nothing AndAlso (Object.Equals(Obj.GetMemberValue("Address"), Nothing) OrElse Obj.GetMemberValue("Address").Equals("")) Then
            AddressFieldName = String.Format("{0} {1}", Row.Address.Street, Row.Address.Number)
            Obj.SetMemberValue("Address", AddressFieldName)
        End If
        ' Ends the current edit on the object's binding so the values set above are committed.
        Me.BindingContext(Obj).EndCurrentEdit()

        UIHelper.View.ActivateContainer(Owner.EditorPage)
        ' After the geocoding view closes, the editor page is activated again and its currency
        ' manager refreshed, so other bound controls show the new values. KeepControl is then
        ' cleared and focus returns to this editor.
        Owner.EditorPage.RecordEditor.CurrencyManager.Refresh()
        Owner.EditorPage.KeepControl = False
        Owner.Focus()
        Me.Focus()
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Cancelling only returns to the editor page and clears KeepControl; the bound object is not
    ''' changed.
    ''' </summary>
    Sub OnCancel(ByRef Row As GeocodeRow)
        UIHelper.View.ActivateContainer(Owner.EditorPage)
        Owner.EditorPage.KeepControl = False
    End Sub

#End Region

End Class
