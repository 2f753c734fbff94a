' Creates or updates a database schema through XPO from a control hosted in a flyout dialog. A
' constructor stores either a profile or a connection string, along with whether the database is
' being created or updated. The update button builds a data layer with the chosen auto-create
' option and opens a session on it. It then updates the schema of each persistent registered type
' while showing progress. Finally it connects and views with the profile, hides the flyout and
' disposes the session and data layer.
Imports NortaVan.Data.Controler
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo
Imports System.Reflection
Imports NortaVan.UI.BaseObjects

Public Class uc_UpdateSchema

    ''' <summary>
    ''' Create also enables the auxiliary, demo data and cities controls, while Update disables
    ''' them.
    ''' </summary>
    Public Enum UpdateReason As Int32
        Create = 0
        Update = 1
    End Enum

    Private _Profile As dbProfile
    Private _ConnectionString As String
    ' A new database is created by the update itself; an existing one is only brought up to date.
    Private _CreateOption As AutoCreateOption = AutoCreateOption.None

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal Profile As dbProfile, ByVal Reason As UpdateReason)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _Profile = Profile

        Select Case Reason

            Case UpdateReason.Create
                _CreateOption = AutoCreateOption.DatabaseAndSchema
                dx_lbl_Auxiliary_Caption.Enabled = True
                dx_lbl_DemoData_Caption.Enabled = True
                dx_rg_Cities.Enabled = True

            Case UpdateReason.Update
                dx_lbl_Auxiliary_Caption.Enabled = False
                dx_lbl_DemoData_Caption.Enabled = False
                dx_rg_Cities.Enabled = False


        End Select


    End Sub
    ''' <summary>
    ''' The click handler falls back to this connection string only when no profile was given.
    ''' </summary>
    Public Sub New(ByVal ConnectionString As String, ByVal Reason As UpdateReason)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _ConnectionString = ConnectionString

        Select Case Reason

            Case UpdateReason.Create
                _CreateOption = AutoCreateOption.DatabaseAndSchema
                dx_lbl_Auxiliary_Caption.Enabled = True
                dx_lbl_DemoData_Caption.Enabled = True
                dx_rg_Cities.Enabled = True

            Case UpdateReason.Update
                dx_lbl_Auxiliary_Caption.Enabled = False
                dx_lbl_DemoData_Caption.Enabled = False
                dx_rg_Cities.Enabled = False


        End Select
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles dx_sb_Update.Click

        Dim _Session As Session = Nothing
        Dim _DataLayer As IDataLayer = Nothing

        Try
            Me.FindForm().Cursor = Cursors.WaitCursor

            If Object.Equals(_Profile, Nothing) Then
                _DataLayer = ConnectionHelper.CreateDataLayer(_ConnectionString, _CreateOption, False)
            Else
                _DataLayer = ConnectionHelper.CreateDataLayer(_CreateOption, False)

            End If
            _Session = New Session(_DataLayer)
            ' Clears the global default session so that no work falls back to it while the
            ' dedicated session is in use.
            XpoDefault.Session = Nothing


            ' The values are copied into a list so that IndexOf can give each type's position for
            ' the progress bar.
            Dim _List As List(Of Type) = dbHelper.XPLiteObjects.Values.Select(Function(t) t).ToList

            For Each _Type As Type In _List

                ' A failure on one type shows a message, and the loop continues with the next
                ' type.
                Try

                    ' Types marked NonPersistent get no schema update but still count toward
                    ' progress.
                    If Object.Equals(_Type.GetCustomAttribute(GetType(NonPersistentAttribute), False), Nothing) Then
                        Dim ObjectTitle As String = NortaVan.UI.BaseObjects.UIHelper.LocalizedSubTitle(_Type.Name, 1)
                        dx_lbl_Progress.Text = ObjectTitle
                        dx_lbl_Progress.Update()
                        _Session.UpdateSchema(_Type)
                    End If

                    ' For example, the 3rd of 8 types gives 3 / 8 * 100 = 37.5, which CInt rounds
                    ' to even, giving 38.
                    Dim _CurrentProgress As Int32 = CInt((_List.IndexOf(_Type) + 1) / _List.Count * 100)

                    ' The bar is redrawn only when the percentage changes, and DoEvents keeps the
                    ' window responsive during the long loop.
                    If Not CType(dx_pbc_progress.EditValue, Int32) = _CurrentProgress Then
                        dx_pbc_progress.EditValue = _CurrentProgress
                        dx_pbc_progress.Refresh()
                        Application.DoEvents()
                    End If

                Catch ex As Exception
                    UiHelper.ShowMessageBox("Ενημέρωση βάσης", ex.Message)
                End Try

            Next

            UiHelper.ConnectAndView(_Profile)

        Catch ex As Exception

            UiHelper.ShowMessageBox("Ενημέρωση βάσης", ex.Message)

        Finally

            ' This cast requires the control's direct parent to be a FlyoutDialog.
            CType(Me.Parent, DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog).Hide()

            ' The session is disposed before the data layer it was built on.
            If Not Object.Equals(_Session, Nothing) Then _Session.Dispose()
            If Not Object.Equals(_DataLayer, Nothing) Then _DataLayer.Dispose()
            Me.FindForm().Cursor = Cursors.Default
        End Try

        Exit Sub

    End Sub

End Class
