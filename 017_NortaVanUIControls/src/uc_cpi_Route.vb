' Shows a route's description in an HTML popup and handles clicks on its elements. Assign stores
' the route and binds an Info object carrying the route's DESCRIPTION as the DataContext. Clicking
' "Button_Clean" finds the call center's selected AppSum and takes those of its appointments that
' belong to this route. It sets each one's Sort to 0 and commits its session when that session has
' pending changes. If anything was committed, it rebinds the map's appointment layer.
' "Button_Route" and "Button_Calc" do nothing.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.TileControlImages.ImageGallery
Imports System.ComponentModel
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Data.RalvoRix
Imports NortaVan.Data.RalvoRix.Finance
Imports NortaVan.Data.RalvoRix.Wash
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.PersistentObjects
Imports DevExpress.Map
Imports DevExpress.Map.Modules
Imports DevExpress.Map.Helpers
Imports DevExpress.Utils.Html

Partial Public Class uc_cpi_Route
    Inherits HtmlContentPopup

    Private _Route As Model.Route

    Public Class Info
        Public Property Route As String

    End Class

    ''' <summary>
    ''' Call this before any click, because the click handler reads _Route.OID.
    ''' </summary>
    Public Sub Assign(Route As Model.Route)
        _Route = Route

        Dim o As New Info
        With o
            .Route = _Route.DESCRIPTION
        End With

        Dim l As New List(Of Info)
        l.Add(o)

        ' The DataContext is cleared and then set to the single Info, so the popup binds to the
        ' current route's data.
        Me.DataContext = Nothing
        Me.DataContext = l.Item(0)
        Me.UpdateLayout()

    End Sub

    Sub New()
        InitializeComponent()
    End Sub

    Private Sub uc_cpi_Route_ElementMouseClick(sender As Object, e As DxHtmlElementMouseEventArgs) Handles Me.ElementMouseClick

        ' The active content container must be a CallCenter whose Target is a uc_CallCenter, or
        ' CType throws before any button is checked.
        Dim CC As uc_CallCenter = CType(CType(UiHelper.View.ActiveContentContainer, CallCenter).Target, uc_CallCenter)
        Dim _AppSum As AppSum = CC.AppSums.SelectedItem
        Dim _LastApps As List(Of Model.Appointment) = (From x As Model.Appointment In _AppSum.Apps Where x.Route.OID = _Route.OID).ToList

        Dim Layer As AppsLayer = CC.Map.AppointmentsLayer

        Select Case e.Element.Id
            Case "Button_Clean"

                Try
                    CC.Cursor = Cursors.WaitCursor

                    Dim rowsaffected As Integer = 0

                    For Each APP As Model.Appointment In _LastApps
                        APP.Sort = 0
                        Dim uow As NortaVan.Data.BaseObjects.oUnitOfWork = APP.Session
                        ' rowsaffected counts appointments whose session had objects to save and
                        ' was committed, not every matched appointment.
                        If uow.GetObjectsToSave().Count > 0 Then
                            uow.CommitChanges()
                            rowsaffected += 1
                        End If
                        uow = Nothing
                    Next

                    If rowsaffected > 0 Then
                        ' Reassigning the same Apps list as the DataSource refreshes the map's
                        ' appointment markers, but only after at least one commit.
                        CType(CC.Map.AppointmentsLayer.Data, DevExpress.XtraMap.ListSourceDataAdapter).DataSource = _AppSum.Apps
                    End If

                Catch ex As Exception
                    ' Any exception ends the loop early and is absorbed here, and the cursor is
                    ' restored both here and in Finally.
                    CC.Cursor = Cursors.Default
                Finally
                    CC.Cursor = Cursors.Default
                End Try

            Case "Button_Route"

            Case "Button_Calc"

        End Select

    End Sub

End Class
