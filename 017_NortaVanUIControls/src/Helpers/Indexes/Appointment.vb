' Lists appointments in an index grid and adds two page actions: one opens the photo for the
' focused appointment, and one is a menu of years that reloads the grid with only that year's
' appointments. The constructor adds the photo action. Choosing a year runs InitCollection, which
' clears the grid, runs GetData on a background task and binds the returned list. GetData builds
' an XPO criteria from the chosen year and the current user's collaborators, so users with
' collaborators see only appointments whose customer belongs to one of them.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Data.Controler
Imports NortaVan.UI.BaseObjects
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraTab
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.PersistentObjects.Model


Namespace Helpers.Indexes

<oIndexHelperInfos(GetType(NortaVan.Data.PersistentObjects.Model.Appointment))>
Public Class Appointment
    Inherits IndexHelper

    ''' <summary>
    ''' Built on the first read of YearsPopupAction and reused after that; it stays Nothing until
    ''' then.
    ''' </summary>
    Protected _YearsPopUpAction As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegatePopupMenuAction
    ''' <summary>
    ''' Built on the first read of ShowPhotoAction, which the constructor triggers.
    ''' </summary>
    Private _ShowPhotoAction As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction

    Public Sub New(ByVal Index As oIndex)
        MyBase.New(Index)

        ' Only pages of type IndexPage get the photo action; on any other page the helper adds no
        ' action.
        If TypeOf Index.Page Is IndexPage Then
            Dim Page As IndexPage = Index.Page

            Page.Actions.Add(ShowPhotoAction)

        End If
    End Sub

    Private Sub AddExtraButtons()
        Dim buttons() As Buttons = {}

        buttons = {NortaVan.Core.General.Buttons.Photo}
        For Each b As Buttons In buttons
            Dim btn As New DevExpress.XtraBars.Docking2010.WindowsUIButton
            With btn
                .Caption = Captions.Buttons.ResourceManager.GetString(b.ToString())
                .Image = Images.ButtonImages.ResourceManager.GetObject(b.ToString())
                .Tag = b
                .ImageLocation = ImageLocation.MiddleCenter
            End With
            Index.Page.Buttons.Add(btn)
        Next

    End Sub

    ''' <summary>
    ''' Builds the years menu once, so the database query behind it runs only on the first read.
    ''' Years added to the data later do not appear until a new helper is created.
    ''' </summary>
    Protected Friend ReadOnly Property YearsPopupAction As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegatePopupMenuAction
        Get
            If [Object].Equals(_YearsPopUpAction, Nothing) Then
                ' The menu can run only when the current user's role is Admin, Manager or SA. Each
                ' year entry below repeats the same check.
                _YearsPopUpAction = New DelegatePopupMenuAction(Function() (dbHelper.Defaults.CurrentUser.Role = NortaVan.Core.General.UserRole.Admin _
                                                                              OrElse dbHelper.Defaults.CurrentUser.Role = NortaVan.Core.General.UserRole.Manager _
                                                                              OrElse dbHelper.Defaults.CurrentUser.Role = NortaVan.Core.General.UserRole.SA))
                With _YearsPopUpAction
                    .Caption = "Ετη"
                    .Behavior = ActionBehavior.HideBarOnClick Or ActionBehavior.UpdateBarOnClick
                    .Type = ActionType.Navigation
                    .Image = Images.ButtonImages.Find
                    .Edge = ActionEdge.Right
                    .Orientation = Orientation.Vertical

                    ' Groups every appointment by the year of DoDate as a string, which gives one
                    ' key per distinct year present in the data.
                    Dim years = From Customer In New XPQuery(Of NortaVan.Data.PersistentObjects.Model.Appointment)(dbHelper.NewUnitOfWork)
                                Group Customer By Key = Customer.DoDate.Year.ToString Into Group

                    Dim yearsResult = (From y In years
                                       Select New With {.Year = y.Key}).ToList

                    ' The sort compares strings, which matches numeric order only while all years
                    ' have the same number of digits (for example "2022" before "2023").
                    Dim yList = yearsResult.OrderBy(Function(s) s.Year).ToList


                    For Each y In yList
                        ' Each year entry reloads the grid for its year, converting the string key
                        ' back with CShort, so "2023" becomes 2023.
                        Dim a As New DelegateAction(Function() dbHelper.Defaults.CurrentUser.Role = NortaVan.Core.General.UserRole.Admin _
                                                           OrElse dbHelper.Defaults.CurrentUser.Role = NortaVan.Core.General.UserRole.Manager _
                                                           OrElse dbHelper.Defaults.CurrentUser.Role = NortaVan.Core.General.UserRole.SA, _
                                                           Sub()
                                                               Dim Splash As IOverlaySplashScreenHandle = Nothing
                                                               Try
                                                                   ' The overlay covers the index while loading.
                                                                   ' InitCollection is an Async Sub, so this call
                                                                   ' returns at its first Await, and the Finally block
                                                                   ' runs before the grid is filled.
                                                                   Splash = SplashScreenManager.ShowOverlayForm(Index)
                                                                   InitCollection(CShort(y.Year))
                                                               Catch ex As Exception
                                                                   SplashScreenManager.CloseOverlayForm(Splash)
                                                                   UiHelper.ShowMessageBox("Φόρτωση κινήσεων έτους", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                               Finally
                                                                   SplashScreenManager.CloseOverlayForm(Splash)
                                                               End Try
                                                           End Sub
                                                           )

                        a.Caption = y.Year
                        With a
                            .ImageOptions.Image = Images.ButtonImages.Find
                            .Behavior = ActionBehavior.HideBarOnClick
                        End With

                        _YearsPopUpAction.Actions.Add(a)
                    Next

                End With

            End If

            Return _YearsPopUpAction
        End Get
    End Property

    ''' <summary>
    ''' Returns the appointments that match the year and collaborator filters as a list. On any
    ''' exception it reports the error and returns Nothing, which InitCollection then binds as the
    ''' grid's data source.
    ''' </summary>
    Private Function GetData(ByVal Seazon As Int16) As IList
        Dim orig As CriteriaOperator = dbHelper.Filtering.DefaultCriteria(infos)

        Try
            Dim comp As New GroupOperator With {.OperatorType = GroupOperatorType.And}

            ' A Seazon of zero or less adds no year filter. For example, 2023 adds GetYear(DoDate)
            ' = 2023.
            If Seazon > 0 Then

                Dim yearFilter = New BinaryOperator(New FunctionOperator(FunctionOperatorType.GetYear, New OperandProperty("DoDate")), New OperandValue(Seazon), BinaryOperatorType.Equal)
                comp.Operands.Add(yearFilter)
            End If

            ' The collaborator OID conditions are joined with Or, and that group is joined with
            ' And to the year filter. A row must therefore match the year and at least one of the
            ' user's collaborators.
            If dbHelper.Defaults.CurrentUser.UserCollaborators.Count > 0 Then

                Dim ucComp As New GroupOperator With {.OperatorType = GroupOperatorType.Or}

                For Each uc As UserCollaborator In dbHelper.Defaults.CurrentUser.UserCollaborators
                    Dim ucFilter = New BinaryOperator("Customer.Collaborator.OID", New OperandValue(uc.Collaborator.OID))
                    ucComp.Operands.Add(ucFilter)

                Next

                comp.Operands.Add(ucComp)
            End If


            ' Loads through the helper's uow session with the combined criteria.
            Dim coll = New XPCollection(Of NortaVan.Data.PersistentObjects.Model.Appointment)(uow, comp)

            Return coll.ToList

        Catch ex As Exception
            UiHelper.SendError("Ραντεβού", ex)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' The action is enabled by canShowPhotoFunction and performed by ShowPhotoActionFunction.
    ''' </summary>
    Private ReadOnly Property ShowPhotoAction As DelegateAction
        Get
            If [Object].Equals(_ShowPhotoAction, Nothing) Then
                _ShowPhotoAction = New DelegateAction(AddressOf canShowPhotoFunction, AddressOf ShowPhotoActionFunction)
                With _ShowPhotoAction
                    .Caption = "Φωτογραφία"
                    .Type = ActionType.Navigation
                    .Edge = ActionEdge.Default
                    .Behavior = ActionBehavior.HideBarOnClick
                    .Image = Images.ButtonImages.Cancel

                End With

            End If
            Return _ShowPhotoAction
        End Get
    End Property


    ''' <summary>
    ''' Disabled when no row is focused; otherwise enabled only when PhotoHelper finds a photo for
    ''' the focused row.
    ''' </summary>
    Public Function canShowPhotoFunction() As Boolean
        If [Object].Equals(View.GetFocusedRow, Nothing) Then Return False

        Return PhotoHelper.PhotoExists(View.GetFocusedRow)
    End Function

    ''' <summary>
    ''' Pairs the appointment's long date text with its photo path and passes the pair to the photo
    ''' viewer for this page.
    ''' </summary>
    Public Sub ShowPhotoActionFunction()
        Dim refr As NortaVan.Data.PersistentObjects.Model.Appointment = View.GetFocusedRow()
        Dim dc As New KeyValuePair(Of String, String)(refr.DoDate.ToLongDateString, PhotoHelper.PhotoPath(View.GetFocusedRow))

        UiHelper.ShowPhotoGroup(Page, dc)
    End Sub


    ''' <summary>
    ''' Runs the query on a thread-pool task. The lines after Await continue on the captured
    ''' context, so the grid is set on the same context that started the load.
    ''' </summary>
    Public Async Sub InitCollection(ByVal Seazon As Int16)
        Dim i = CType(Page.Document.Control, oIndex)
        Dim results As IList
        Try
            ' Clearing the source first leaves the grid empty while the query runs.
            i.gridControl.DataSource = Nothing
            results = Await System.Threading.Tasks.Task.Run(Function() GetData(Seazon))
            i.gridControl.DataSource = results
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

End Class

End Namespace
