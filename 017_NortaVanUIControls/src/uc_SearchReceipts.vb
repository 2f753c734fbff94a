''' <summary>
''' A user control for searching receipts. The checked button in a panel chooses the search mode,
''' which relabels the input and swaps its edit mask. The search button parses the input as a date
''' and loads receipts whose PUBLISHED value equals it into an XPCollection. That collection is
''' bound to the receipts index grid, which is shown under the owning page. A wait form covers the
''' load, errors go to a message box, and one lazily created unit of work serves every search.
''' </summary>
Public Class uc_SearchReceipts


    Public Enum FindBy
        Customer
        Document
        Carpet
        Route
        [Date]

    End Enum

    ''' <summary>
    ''' Only the page constructor sets this to Date; the parameterless constructor leaves it at
    ''' Customer, the enum's zero value, and leaves the mask untouched.
    ''' </summary>
    Private Current As uc_SearchReceipts.FindBy

    Private _page As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
    Private _uow As Data.BaseObjects.oUnitOfWork

    ''' <summary>
    ''' The unit of work is created on first use and kept, so every collection this control loads
    ''' shares one session.
    ''' </summary>
    Private ReadOnly Property uow As Data.BaseObjects.oUnitOfWork
        Get
            If _uow Is Nothing Then
                _uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            End If
            Return _uow
        End Get
    End Property


    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Starts in Date mode, with the same mask the Date case of the button handler applies, so the
    ''' first search parses as a date.
    ''' </summary>
    Public Sub New(ByVal Page As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page)
        InitializeComponent()
        _page = Page
        Current = FindBy.Date
        Me.dx_lci_Customer.Text = "Ημερομηνία"

        With Me.dx_te_Search
            With .Properties.Mask
                .MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
                .EditMask = "dd/MM/yyyy"
                .UseMaskAsDisplayFormat = True
            End With
        End With
    End Sub

    Private ReadOnly Property Owner As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
        Get
            Return _page
        End Get
    End Property

    Private Sub WindowsUIButtonPanel_ButtonChecked(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles WindowsUIButtonPanel.ButtonChecked
        Dim btn As DevExpress.XtraBars.Docking2010.WindowsUIButton = CType(e.Button, DevExpress.XtraBars.Docking2010.WindowsUIButton)
        ' Each button's Tag must convert to a FindBy number in declaration order, from Customer=0
        ' to Date=4; a non-numeric Tag makes CInt throw.
        Me.Current = CInt(btn.Tag)
        Me.dx_lci_Customer.Text = btn.Caption

        Select Case Me.Current
            Case FindBy.Customer
                With Me.dx_te_Search
                    With .Properties.Mask
                        .MaskType = DevExpress.XtraEditors.Mask.MaskType.None
                        .EditMask = ""
                        .UseMaskAsDisplayFormat = False
                    End With
                End With
            Case FindBy.Document
                With Me.dx_te_Search
                    With .Properties.Mask
                        .MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
                        ' Allows digits of any length, including none.
                        .EditMask = "[0-9]*"
                        .UseMaskAsDisplayFormat = True
                    End With
                End With
            Case FindBy.Carpet
                With Me.dx_te_Search
                    With .Properties.Mask
                        .MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
                        ' Requires exactly seven digits.
                        .EditMask = "\d{7}"
                        .UseMaskAsDisplayFormat = True
                    End With
                End With
            Case FindBy.Route
            Case FindBy.Date
                With Me.dx_te_Search
                    With .Properties.Mask
                        .MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
                        .EditMask = "dd/MM/yyyy"
                        .UseMaskAsDisplayFormat = True
                    End With
                End With
        End Select
    End Sub

    Private Sub dx_sb_Search_Click(sender As Object, e As EventArgs) Handles dx_sb_Search.Click
        Dim SrchDate As Date

        Try

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowDefaultWaitForm(Me.ParentForm, True, True, "Φόρτωση δεδομένων ", "Φορτώνει παρακαλώ περιμένετε...")
            Select Case Current
                Case FindBy.Customer
                Case FindBy.Document
                Case FindBy.Carpet
                Case FindBy.Route
                Case FindBy.Date

                    ' Parsing uses the application culture, not the dd/MM/yyyy mask, so day and
                    ' month can swap under a month-first culture; unparsable text throws into the
                    ' Catch.
                    SrchDate = Convert.ToDateTime(Me.dx_te_Search.Text, System.Windows.Forms.Application.CurrentCulture)
                    ' Date-only text parses to midnight, so this equality matches only PUBLISHED
                    ' values with no time part.
                    Dim Filter As DevExpress.Data.Filtering.CriteriaOperator = New DevExpress.Data.Filtering.BinaryOperator("PUBLISHED", SrchDate, DevExpress.Data.Filtering.BinaryOperatorType.Equal)
                    Dim ox As New DevExpress.Xpo.XPCollection(uow, NortaVan.Data.Controler.dbHelper.ClassInfos(uow, GetType(Data.PersistentObjects.Model.Receipt)), Filter)

                    ' Owner is Nothing when the control was built with the parameterless
                    ' constructor.
                    With UiHelper.idx_Receipts
                        .Parent = Owner
                    End With

                    UiHelper.View.ActivateContainer(UiHelper.idx_Receipts)
                    ' Assumes the grid is already bound through an XPBindingSource; any other
                    ' source makes the cast throw, and the error is reported by the Catch.
                    CType(UiHelper.idx_Receipts.IndexControl.GridControl.DataSource, DevExpress.Xpo.XPBindingSource).DataSource = ox


            End Select

        Catch ex As Exception
            UiHelper.ShowMessageBox("Φόρτωση δεδομένων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs after success or error, closing the wait form only if one exists and is still
            ' visible.
            If DevExpress.XtraSplashScreen.SplashScreenManager.Default IsNot Nothing Then
                If DevExpress.XtraSplashScreen.SplashScreenManager.Default.IsSplashFormVisible Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
                End If
            End If
        End Try
    End Sub
End Class
