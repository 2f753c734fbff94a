' Holds the keyboard and clear behaviour of a search panel. Enter runs the search, Escape closes a
' hosting flyout panel, and the clear button resets criteria editors, results grid and focus.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports NortaVan.Data
Imports NortaVan.Data.Controler
Imports NortaVan.Data.BaseObjects
Imports DevExpress.XtraEditors.Repository

Partial Public Class uc_SearchOptions
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    Private WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox

#Region " Windows Form Designer generated code "
	''' <summary>
	''' Creates the unit of work on first access and reuses it after that.
	''' </summary>
	Private ReadOnly Property uow As NortaVan.Data.BaseObjects.oUnitOfWork
		Get
			If Object.Equals(_uow, Nothing) Then
				_uow = dbHelper.NewUnitOfWork
			End If
			Return _uow
		End Get
	End Property
	Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
		' &H100 is WM_KEYDOWN, so only key presses, not releases, trigger these shortcuts.
		If m.Msg = &H100 Then
			Dim key As Keys = CType(m.WParam.ToInt32, Keys)
			If key = Keys.Escape Then
				' Escape closes only when the direct parent is a FlyoutPanel; otherwise it does
				' nothing here.
				If Me.Parent IsNot Nothing AndAlso TypeOf Me.Parent Is DevExpress.Utils.FlyoutPanel Then
					With CType(Me.Parent, DevExpress.Utils.FlyoutPanel)
						.HidePopup()
					End With
				End If
				' Returning False leaves the key message unhandled, so normal processing
				' continues.
				Return False
			ElseIf key = Keys.Enter Then
				dx_sb_Search_Click(dx_sb_Search, New EventArgs)
				Return False
			End If
		End If
		Return MyBase.ProcessKeyPreview(m)
	End Function

	Private Sub dx_sb_Clear_Click(sender As Object, e As EventArgs) Handles dx_sb_Clear.Click
		Try
			For Each c As Object In Me.LayoutControl.Controls
				' Only ButtonEdit editors directly inside the layout control are cleared; other
				' editor types keep their values.
				If TypeOf c Is ButtonEdit Then
					CType(c, ButtonEdit).EditValue = Nothing
				End If
			Next
			Me.GridControl.DataSource = Nothing
			dx_lcg_Results.Text = String.Format("Αποτελέσματα")
			' Focus goes back to the first criteria editor so a new search can be typed at once.
			Me.LayoutControl.FocusHelper.FocusFirstInGroup(dx_lcg_Criteria, True)
		Catch ex As Exception

		End Try
	End Sub


#End Region
End Class
