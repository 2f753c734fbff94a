' Provides a button-only editor for a polygon stored on the bound persistent object. Clicking its
' find button passes the EditValue binding's data source to UIHelper.ShowPolygons, with OnSave and
' OnCancel as callbacks. OnSave writes the chosen path back to the object: Sectors get a
' serialized point list and Regions get the path's OBJECTID. Both callbacks then reactivate the
' owner's editor page. The click handler and both callbacks read Owner.EditorPage, and only the
' two-argument constructor sets Owner.
Imports DevExpress.Utils.Filtering
Imports DevExpress.Utils.Filtering.Internal
Imports DevExpress.XtraGrid
Imports DevExpress.XtraMap
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports NortaVan.Core.General
Imports System.ComponentModel
Imports NortaVan.Core.Resources

Public Class oGeoPoly
	Inherits ButtonEdit

	Private [field] As XPMemberInfo
	Private Owner As oRecordEditor
	Dim _Geocode As EditorButton
	Public Sub New(field As DevExpress.Xpo.Metadata.XPMemberInfo)
		Me.field = field
		Name = UIHelper.FieldName(field)
		Me.Tag = field.Name
		' Only the find button is added, so the field shows that single button.
		Properties.Buttons.Clear()
		Properties.Buttons.Add(FindButton)
		EnterMoveNextControl = True
		' With the text box hidden, the value cannot be typed and changes only through the polygon
		' callbacks.
		Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        CType(Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        MinimumSize = New Size(0, 24)
		MaximumSize = New Size(0, 38)
	End Sub
	Public Sub New(field As DevExpress.Xpo.Metadata.XPMemberInfo, Owner As oRecordEditor)
		Me.field = field
		Me.Owner = Owner
		Name = UIHelper.FieldName(field)
		Me.Tag = field.Name
        Properties.Buttons.Clear()
		Properties.Buttons.Add(FindButton)

        EnterMoveNextControl = True
		Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        CType(Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        MinimumSize = New Size(0, 24)
		MaximumSize = New Size(0, 38)

	End Sub

    Private ReadOnly Property Geocode As EditorButton
        Get
            If Equals(_Geocode, Nothing) Then
                Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(oGeocoding))
                _Geocode = New EditorButton(ButtonPredefines.Glyph, CType(resources.GetObject("oGeocoding.Properties.Appearance.Image"), Image))
            End If
            Return _Geocode
        End Get
    End Property


    Dim _FindButton As EditorButton
    ''' <summary>
    ''' The button is built once and cached, so the instance added in the constructor is the same
    ''' object that the click handler compares by reference.
    ''' </summary>
    Public ReadOnly Property FindButton As EditorButton
        Get
            If _FindButton Is Nothing Then
                Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(oGeocoding))
                _FindButton = New EditorButton(ButtonPredefines.Glyph, CType(resources.GetObject("oGeocoding.Properties.Appearance.Image"), Image))
            End If
            Return _FindButton
        End Get
    End Property

    Dim _DesignButton As EditorButton
    Public ReadOnly Property DesignButton As EditorButton
        Get
            If _DesignButton Is Nothing Then
                Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(oGeocoding))
                _DesignButton = New EditorButton(ButtonPredefines.Glyph, Images.ButtonImages.Edit)
            End If
            Return _DesignButton
        End Get
    End Property

    Private Sub Me_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles Me.ButtonClick
        If e.Button Is FindButton Then
            ' The polygon view opens only when the EditValue binding has a data source to edit.
            If (Not Equals(Me.DataBindings.Item("EditValue").DataSource, Nothing)) Then
                UIHelper.ShowPolygons(Owner.EditorPage, Me.DataBindings.Item("EditValue").DataSource,
                AddressOf OnSave, AddressOf OnCancel, True, False)
            End If
        End If
    End Sub

    Sub OnSave(ByRef Path As MapPath)

        ' A path without an OBJECTID attribute is ignored, and the editor page stays as it is.
        If Not Equals(
                Path.Attributes.Where(Function(o) o.Name = "OBJECTID").FirstOrDefault,
                Nothing) Then

            Dim keyvalue As Integer = Path.Attributes("OBJECTID").Value

            Dim pointstr As String = ""
            Dim p As DevExpress.Map.CoordPoint
            With CType(Me.DataBindings.Item("EditValue").DataSource, DevExpress.Xpo.XPCustomObject)
                Select Case .ClassInfo.TableName
                    Case "Sectors"

                        ' Only the first segment's points are serialized.
                        For Each p In Path.Segments(0).Points
                            ' Each point is appended as a pipe followed by X;Y. Two points (1,2)
                            ' and (3,4) give "|1;2|3;4".
                            pointstr = String.Format("{0}|{1};{2}", pointstr, p.GetX, p.GetY)
                        Next

                        ' Dropping the first character removes the leading pipe, so the earlier
                        ' example is stored as "1;2|3;4".
                        .SetMemberValue("Polygon", pointstr.Substring(1, pointstr.Length - 1))
                    Case "Regions"
                        ' Regions store only the path's key, not its points.
                        .SetMemberValue("PolygonID", keyvalue)
                End Select
            End With

            UIHelper.View.ActivateContainer(Owner.EditorPage)

            ' Clearing KeepControl releases the page after ActivateContainer has brought it back.
            Owner.EditorPage.KeepControl = False

            ' Focusing the owner first and then this control returns the caret to the polygon
            ' field.
            Owner.Focus()
            Me.Focus()

            Me.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' The Polygon argument is not used; cancelling only restores the owner's page.
    ''' </summary>
    Sub OnCancel(ByRef Polygon As String)

        UIHelper.View.ActivateContainer(Owner.EditorPage)

        Owner.EditorPage.KeepControl = False

    End Sub

End Class
