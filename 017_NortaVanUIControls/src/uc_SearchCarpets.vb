' Provides a search panel that finds one Carpet by a numeric code and opens it in an editor on the
' Pickup app. The user chooses a mode on the button panel, either a full code built from year,
' collaborator and sequence number, or a bar code. Find then runs a query through a single lazily
' created unit of work, and can create a missing carpet with a default task. The Search button and
' the Enter key both trigger Find, and the editor's GoBack callback returns to this page for the
' next scan.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo

Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.Controler
Imports NortaVan.UI.BaseObjects
Imports NortaVan.UI.BaseObjects.EditorPage
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid

Public Class uc_SearchCarpets
  Inherits oXtraUserControl

  Private _uow As oUnitOfWork
  Private _Carpets As XPQuery(Of Global.NortaVan.Data.PersistentObjects.Model.Carpet)

  Private ReadOnly Property uow As oUnitOfWork
    Get
      ' Created on first use, then shared by the collaborator list and the Carpets query, so a
      ' carpet created in Find lives in that same session.
      If Object.Equals(_uow, Nothing) Then _uow = dbHelper.NewUnitOfWork
      Return _uow
    End Get
  End Property

  Private Sub uc_SearchCarpets_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    dx_te_year.Text = Date.Today.Year
    dx_te_year.Focus()
  End Sub

  Public Sub Initialize()

    With dx_gle_Collaborator
      .Properties.DataSource = uow.Query(Of Collaborator).ToList
      .Properties.ValueMember = "CODE"
      .Properties.DisplayMember = "CodeAndName"
      ' The grid must be initialized before its columns can be changed.
      .Properties.View.GridControl.ForceInitialize()
      .Properties.View.OptionsView.ShowColumnHeaders = False
      ' Preselects the collaborator whose CODE is "000".
      .EditValue = "000"
      With .Properties.View.Columns
        .Add(New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "OID", .Visible = False})
        .Add(New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "CodeAndName", .Visible = True})
      End With

    End With
  End Sub

  ''' <summary>
  ''' Handles Enter for both spin editors and selects their whole text, so typing replaces the
  ''' value.
  ''' </summary>
  Private Sub dx_te_year_Enter(sender As Object, e As EventArgs) Handles dx_te_Code.Enter, dx_te_year.Enter
    CType(sender, SpinEdit).SelectAll()
  End Sub
  Public Sub New(Page As Page)

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    _Page = Page
    ' Runs after InitializeComponent because it fills designer controls.
    Initialize()

  End Sub


  Private ReadOnly Property Carpets As XPQuery(Of Global.NortaVan.Data.PersistentObjects.Model.Carpet)
    Get
      ' The query is built on the shared unit of work.
      If Object.Equals(_Carpets, Nothing) Then _Carpets = New XPQuery(Of Global.NortaVan.Data.PersistentObjects.Model.Carpet)(uow)
      Return _Carpets
    End Get
  End Property

  Public Enum FindBy As Short
    Code
    Customer
    Document
    BarCode
  End Enum

  Private ReadOnly Property Page As Page

  Private Sub dx_sb_Search_Click(sender As Object, e As EventArgs) Handles dx_sb_Search.Click
    Find()
  End Sub

  Protected Friend Sub Find()

    If String.IsNullOrEmpty(dx_te_Code.Text) Then
      UiHelper.ShowMessageBox("Αναζήτηση είδους", "Ο κωδικός δεν πρέπει να είναι κενός", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    Else

      If Not String.IsNullOrEmpty(dx_te_Code.Text) Or dx_te_Code.Text <> dx_te_Code.Properties.EditMask Then

        Dim SearchCode As String = Nothing, rows

        Select Case Current
          Case FindBy.BarCode
            ' The number is padded to twelve digits, then turned back into an integer, so the OID
            ' equals the typed number. For example, 42 becomes "000000000042", which becomes 42.
            SearchCode = String.Format("{0:000000000000}", CInt(dx_te_Code.Text))
            rows = (From carpet In Carpets Where carpet.OID = CLng(CInt(SearchCode))).ToList()

          Case FindBy.Code
            ' Packs year (4 digits), collaborator (3) and sequence (5) into one 12-digit key. For
            ' example, 1234, 7 and 42 give 123400700042.
            SearchCode = String.Format("{0:0000}{1:000}{2:00000}", CInt(dx_te_year.Text), CInt(dx_gle_Collaborator.EditValue), CInt(dx_te_Code.Text))
            rows = (From carpet In Carpets Where carpet.OID = CLng(SearchCode)).ToList()

        End Select

        ' When nothing is found, the create box is ticked and the code is a positive number, a new
        ' Carpet is built with the searched key and a Task for the default Service.
        If (rows.Count = 0 AndAlso dx_chk_Create.Checked AndAlso IsNumeric(dx_te_Code.Text) AndAlso CInt(dx_te_Code.Text) > 0) Then

          Dim NewCarpet As New Carpet(Carpets.Session, CLng(SearchCode))
          Dim Task As New Global.NortaVan.Data.PersistentObjects.Model.Task(Carpets.Session, NewCarpet, CType(dbHelper.Defaults.GetDefaultValue(Carpets.Session, "Service"), Global.NortaVan.Data.PersistentObjects.Model.Service))

          NewCarpet.CarpetDetails.Add(Task)
          rows.Add(NewCarpet)

        End If

        Select Case rows.Count

          Case 0 : UiHelper.ShowMessageBox("Αναζήτηση είδους", "Δεν βρέθηκαν εγγραφές", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            dx_te_Code.Focus()

          Case 1 : Dim row = rows(0)
            Select Case UiHelper.App

              Case Apps.Pickup
                ' GoBack is passed as both callbacks, so leaving the editor either way returns
                ' here.
                UiHelper.Editors.ShowEditor(Page, row, AddressOf GoBack, AddressOf GoBack, False, True, False, False)

              Case Apps.Receipt

            End Select

          Case Else : UiHelper.ShowMessageBox("Αναζήτηση είδους", "Βρέθηκαν παραπάνω από μία εγγραφές", MessageBoxButtons.OK, MessageBoxIcon.Stop)

        End Select

      End If
    End If

  End Sub

  ''' <summary>
  ''' Reactivates this page and clears the code, ready for the next search.
  ''' </summary>
  Sub GoBack(ByRef Row As Object)
    UiHelper.View.ActivateContainer(Page)
    dx_te_Code.Text = Nothing
    dx_te_Code.Focus()
  End Sub

  Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean

    ' &H100 is WM_KEYDOWN.
    If m.Msg = &H100 Then

      Dim keyCode As Keys = CType(CInt(m.WParam), Keys)

      Select Case True

        ' Returning True swallows Ctrl+F and Ctrl+Q here.
        Case keyCode = (Keys.F) And My.Computer.Keyboard.CtrlKeyDown : Return True

        Case keyCode = (Keys.Q) And My.Computer.Keyboard.CtrlKeyDown : Return True

        Case keyCode = Keys.Return

          If dx_te_Code.IsEditorActive Then

            ' Enter runs Find only while the code editor is being edited, and then skips the base
            ' handler.
            Find()

            Return False

          End If

      End Select
    End If
    Return MyBase.ProcessKeyPreview(m)

  End Function

  Private Sub WindowsUIButtonPanel_ButtonChecked(sender As Object, e As ButtonEventArgs) Handles WindowsUIButtonPanel.ButtonChecked

    Current = CShort(DirectCast(e.Button, WindowsUIButton).Tag)
    ' The year is used only when searching by full code.
    dx_te_year.Enabled = (Current = FindBy.Code)

  End Sub

  ''' <summary>
  ''' Defaults to FindBy.Code (0) until a panel button is checked.
  ''' </summary>
  Dim Current As FindBy
End Class
