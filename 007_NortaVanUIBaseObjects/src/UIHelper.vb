' Gathers the shared helpers that a document-manager user interface relies on: per-device
' settings, lookup and lazy creation of pages, editors and flyouts, localized resource text, modal
' message dialogs, and a routing client. Nearly everything goes through the shared DocumentManager
' in Manager and its WindowsUIView, so Manager must be assigned before any method that touches
' View, Manager.Container or Manager.ContainerControl is called. Settings are read live from
' dbHelper.Defaults.CurrentDevice and its Branch and Company on each access. Several singletons
' are created on first use and then reused: the preview group, the location and polygon pages, the
' flyouts, the progress dialog, the resource assembly, the route URI and the routing client.
' Editors and index pages are found by container name in View.ContentContainers, and a new
' instance is built when none exists; their helper classes are found by reflection over custom
' attributes.
Imports System
Imports System.Configuration
Imports System.Linq
Imports System.Resources
Imports System.Text
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraEditors.Repository
Imports System.Data
Imports System.Windows.Media
Imports NortaVan.Core.Resources
Imports Osrm.Client.v5
Imports DevExpress.XtraMap
Imports NortaVan.Core.Resources.Images
Imports System.Reflection

''' <summary>
''' All members are Shared, so the class works as a static service point, and the state it caches
''' lasts as long as the application domain.
''' </summary>
Public Class UIHelper

    ''' <summary>
    ''' Nested classes expose device, branch and company settings as read-only properties. No
    ''' property caches its value, so a change to the current device takes effect on the next read.
    ''' </summary>
    Public Class MySharedSettings

        ''' <summary>
        ''' The category attribute groups these properties under a caption in whatever settings UI
        ''' reads oSettingClassCategory.
        ''' </summary>
        <oSettingClassCategory("Γραφικό περιβάλον")> Public Class UI

            ''' <summary>
            ''' This is the only setting here that checks for a missing current device, and it
            ''' returns False when none is set.
            ''' </summary>
            Public Shared ReadOnly Property InPlaceEditing() As Boolean
                Get
                    If Not Object.Equals(dbHelper.Defaults.CurrentDevice, Nothing) Then
                        Return dbHelper.Defaults.CurrentDevice.UI_InPlaceEditing
                    Else
                        Return False
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Unlike InPlaceEditing, this property reads the device without a Nothing check, so a
            ''' current device must already be set or the call fails.
            ''' </summary>
            Public Shared ReadOnly Property UseTouchControls() As Boolean
                Get
                    Return CType(dbHelper.Defaults.CurrentDevice, Device).UI_UseTouchControls
                End Get
            End Property

            Public Shared ReadOnly Property FlyoutOpacity() As Decimal
                Get
                    ' The device stores opacity as a percentage, and dividing by 100 gives a 0 to
                    ' 1 fraction; for example, a stored 80 gives 0.8. The VB "/" operator yields a
                    ' Double, which the Decimal constructor then converts.
                    Dim ret_val As New Decimal(dbHelper.Defaults.CurrentDevice.UI_FlyoutOpacity / 100)

                    Return ret_val
                End Get
            End Property

        End Class

        <oSettingClassCategory("Εφαρμογή")> Public Class Apps

            Public Shared ReadOnly Property ViewPinsFor() As Int16
                Get
                    Return dbHelper.Defaults.CurrentDevice.APPS_ViewPinsFor
                End Get
            End Property

        End Class

        ''' <summary>
        ''' Map settings are taken from the current device, except BingKey, which comes from the
        ''' company that owns the device's branch.
        ''' </summary>
        <oSettingClassCategory("Χαρτογράφηση")> Public Class GIS

            Public Shared ReadOnly Property Provider() As Int16
                Get
                    ' The stored provider value is converted to Int16, so it must fit that range.
                    Return CType(dbHelper.Defaults.CurrentDevice.GIS_Provider, Int16)
                End Get
            End Property

            Public Shared ReadOnly Property Transparency() As Int16
                Get
                    Return dbHelper.Defaults.CurrentDevice.GIS_Transparency
                End Get
            End Property

            Public Shared ReadOnly Property UserAgent() As String
                Get
                    Return dbHelper.Defaults.CurrentDevice.GIS_UserAgent
                End Get
            End Property

            Public Shared ReadOnly Property OpenServer() As String
                Get
                    Return dbHelper.Defaults.CurrentDevice.GIS_OpenServer
                End Get
            End Property

            Public Shared ReadOnly Property ZoomLevel() As Int16
                Get
                    Return dbHelper.Defaults.CurrentDevice.GIS_ZoomLevel
                End Get
            End Property

            Public Shared ReadOnly Property Memory() As Int16
                Get
                    Return dbHelper.Defaults.CurrentDevice.GIS_Ram
                End Get
            End Property

            Public Shared ReadOnly Property TilesPath() As String
                Get
                    Return dbHelper.Defaults.CurrentDevice.GIS_TilesPath
                End Get
            End Property

            ''' <summary>
            ''' The key is read through Device, then Branch, then Company, so every device whose
            ''' branch belongs to the same company gets the same key. Both Branch and Company must
            ''' be non-null.
            ''' </summary>
            Public Shared ReadOnly Property BingKey() As String
                Get
                    Dim dev As Device = dbHelper.Defaults.CurrentDevice
                    Dim bs As Company = dev.Branch.Company
                    Return bs.GIS_Bing_Api_Key
                End Get
            End Property

            ''' <summary>
            ''' The name is used as it stands; it mirrors the device column GIS_UseClusteters.
            ''' </summary>
            Public Shared ReadOnly Property UseClusteters() As Boolean
                Get
                    Return dbHelper.Defaults.CurrentDevice.GIS_UseClusteters
                End Get
            End Property

            Public Shared ReadOnly Property ShowRoutes() As Boolean
                Get
                    Return dbHelper.Defaults.CurrentDevice.GIS_ShowRoutes
                End Get
            End Property

            Public Shared ReadOnly Property ShowRegions() As Boolean
                Get
                    Return dbHelper.Defaults.CurrentDevice.GIS_ShowRegions
                End Get
            End Property

            Public Shared ReadOnly Property ShowCrossTab() As Boolean
                Get
                    Return dbHelper.Defaults.CurrentDevice.GIS_ShowCrossTab
                End Get
            End Property

            Public Shared ReadOnly Property ShowPlans() As Boolean
                Get
                    Return dbHelper.Defaults.CurrentDevice.GIS_ShowPlans
                End Get
            End Property

            Public Shared ReadOnly Property ShowNavPanel() As Boolean
                Get
                    Return dbHelper.Defaults.CurrentDevice.GIS_ShowNavPanel
                End Get
            End Property

        End Class

    End Class

    ''' <summary>
    ''' This field stays Nothing until a caller assigns Settings. While it is Nothing, the getter
    ''' falls back to the project's My.Settings.
    ''' </summary>
    Private Shared _Settings As ApplicationSettingsBase

    ''' <summary>
    ''' Assigning Nothing restores the fallback to My.Settings, which lets a host application supply
    ''' its own settings object.
    ''' </summary>
    Public Shared Property Settings As ApplicationSettingsBase
        Get
            If Object.Equals(_Settings, Nothing) Then
                Return My.Settings
            Else
                Return _Settings
            End If
        End Get
        Set(value As ApplicationSettingsBase)
            _Settings = value
        End Set
    End Property


    ''' <summary>
    ''' Returns the raw routing address stored on the company. RouteUri parses the same value
    ''' separately and caches the result.
    ''' </summary>
    Public Shared ReadOnly Property RouteService() As String
        Get
            Return CType(dbHelper.Defaults.CurrentDevice, Device).Branch.Company.GIS_osrm
        End Get
    End Property

    ''' <summary>
    ''' The default city is the branch's City, returned as its OID. The current device, its Branch
    ''' and the City must all exist, or a NullReferenceException is raised.
    ''' </summary>
    Public Shared ReadOnly Property DefaultCity() As Guid
        Get
            Dim Dvc As Device = dbHelper.Defaults.CurrentDevice
            Dim city As GuidBase = Dvc.Branch.City
            Return city.OID
        End Get
    End Property

#Region "Container Manager"

    ''' <summary>
    ''' Holds the single DocumentManager that every View-based helper relies on. It is declared
    ''' WithEvents so handlers in this class can bind to its events.
    ''' </summary>
    Protected Friend Shared WithEvents _Manager As DocumentManager

    Public Shared Property Manager As DocumentManager
        Get
            Return _Manager
        End Get
        Set(value As DocumentManager)
            _Manager = value
        End Set
    End Property

    ''' <summary>
    ''' Converts Manager.View to WindowsUIView, so the assigned manager must use a WindowsUI view.
    ''' Reading this property before Manager is set fails.
    ''' </summary>
    Public Shared ReadOnly Property View As WindowsUIView
        Get
            Dim Ret_Val As WindowsUIView = Manager.View
            Return Ret_Val
        End Get
    End Property

    ''' <summary>
    ''' Created on the first read of Repository and shared afterwards.
    ''' </summary>
    Protected Shared _Repository As PersistentRepository

    Public Shared ReadOnly Property Repository() As PersistentRepository
        Get
            If _Repository Is Nothing Then
                _Repository = New PersistentRepository
            End If
            Return _Repository
        End Get
    End Property

#End Region

#Region "ContentContainer Finders"

    ''' <summary>
    ''' Scans every content container in the view. A Page matches when its single Document equals
    ''' the target, and a PageGroup, SplitGroup or SlideGroup matches when the target is among its
    ''' Items. Returns Nothing when no container holds the document.
    ''' </summary>
    Public Shared Function FindContainer(ByVal Document As Document) As BaseContentContainer
        Dim ret_val As BaseContentContainer = Nothing
        For Each bc As BaseContentContainer In View.ContentContainers
            If TypeOf bc Is Page Then
                Dim oDoc As Document = CType(bc, Page).Document
                If Object.Equals(oDoc, Document) Then
                    ret_val = bc
                    ' For a Page, this Exit For leaves the outer loop, so the first Page found
                    ' wins.
                    Exit For
                End If
            ElseIf TypeOf bc Is PageGroup Then
                Dim Grp As PageGroup = CType(bc, PageGroup)
                For Each dc As Document In Grp.Items
                    If Object.Equals(dc, Document) Then
                        ret_val = bc
                        ' This Exit For leaves only the inner Items loop, so the outer scan
                        ' continues. A later container that also holds the document replaces
                        ' ret_val.
                        Exit For
                    End If
                Next
            ElseIf TypeOf bc Is SplitGroup Then
                Dim Grp As SplitGroup = CType(bc, SplitGroup)
                For Each dc As Document In Grp.Items
                    If Object.Equals(dc, Document) Then
                        ret_val = bc
                        Exit For
                    End If
                Next
            ElseIf TypeOf bc Is SlideGroup Then
                Dim Grp As SlideGroup = CType(bc, SlideGroup)
                For Each dc As Document In Grp.Items
                    If Object.Equals(dc, Document) Then
                        ret_val = bc
                        Exit For
                    End If
                Next
            End If
        Next
        Return ret_val
    End Function

    ''' <summary>
    ''' Builds a per-container folder path with a trailing backslash; for example, a startup path
    ''' "C:\App" and the container name "Orders" give "C:\App\Orders\".
    ''' </summary>
    Protected Friend Shared Function ContainerPath(ByVal Container As BaseContentContainer) As String
        Dim ret_val As String = Nothing
        ret_val = String.Format("{0}\{1}\", Application.StartupPath, Container.Name)
        Return ret_val
    End Function

#End Region

#Region "System Print Preview"

    ''' <summary>
    ''' The shared print-preview split group, created on first use so every preview reuses the same
    ''' container.
    ''' </summary>
    Private Shared _PreviewGroup As SplitGroup

    Public Shared Function PreviewGroup() As SplitGroup
        If _PreviewGroup Is Nothing Then
            _PreviewGroup = New sg_PrintPreview()
        End If
        Return _PreviewGroup
    End Function

    ''' <summary>
    ''' Moves the shared preview group under the caller's container, loads the data source, report
    ''' path and optional parameters, then activates it.
    ''' </summary>
    Public Shared Sub ShowPreviewGroup(ByVal ParentContainer As BaseContentContainer,
                                       ByVal Datasource As Object, ByVal Path As String,
                                       Optional Parameters As DevExpress.XtraReports.Parameters.Parameter() = Nothing)
        ' The parent is set before activation, so the view's back navigation from the preview
        ' returns to ParentContainer.
        PreviewGroup().Parent = ParentContainer
        CType(PreviewGroup(), sg_PrintPreview).Initialize(Datasource, Path, Parameters, False)
        View.ActivateContainer(PreviewGroup)
    End Sub

#End Region

#Region "Record Location"

    ''' <summary>
    ''' Opens the shared location page for a record. When the caller is an EditorPage, its
    ''' KeepControl flag is set first. Any exception is shown in a message box instead of being
    ''' propagated.
    ''' </summary>
    Public Shared Sub ShowGeoCode(ByVal Parent As IContentContainer,
                                  ByVal Datasource As DevExpress.Xpo.XPCustomObject,
                                  ByVal OnSave As EditorPage.DoAfter,
                                  ByVal OnCancel As EditorPage.DoAfter,
                                  ByVal KeepControl As Boolean, ByVal RemoveBindings As Boolean)
        Try

            If TypeOf Parent Is EditorPage Then
                CType(Parent, EditorPage).KeepControl = KeepControl
            End If
            ' FindLocation() returns the shared instance as a SplitGroup, and this cast recovers
            ' the concrete FindLocation so that Assign and the callbacks can be set.
            Dim con As FindLocation = CType(FindLocation(), FindLocation)
            con.Assign(Datasource)
            con.OnSaveRecord = OnSave
            con.OnCancel = OnCancel
            View.ActivateContainer(con)

        Catch ex As Exception
            ShowMessageBox("Εμφάνιση φόρμας εντοπισμού σημείου", ex.Message, Windows.Forms.MessageBoxButtons.OK)
        End Try
    End Sub

#End Region

#Region "Record Locations"

    ''' <summary>
    ''' Opens the shared polygon page with the caller as parent and the save and cancel callbacks
    ''' set. When the record has a DESCRIPTION member, the subtitle shows that value and the map is
    ''' centred on the record.
    ''' </summary>
    Public Shared Sub ShowPolygons(ByVal Parent As IContentContainer,
            ByVal Datasource As DevExpress.Xpo.XPCustomObject,
            ByVal OnSave As EditorPage.DoAfter,
            ByVal OnCancel As EditorPage.DoAfter,
            ByVal KeepControl As Boolean, ByVal RemoveBindings As Boolean)
        Try

            If TypeOf Parent Is EditorPage Then
                CType(Parent, EditorPage).KeepControl = KeepControl
            End If
            Dim con As FindPolygons = CType(FindPolygons(), FindPolygons)
            con.Parent = Parent
            con.OnSaveRecord = OnSave
            con.OnCancel = OnCancel
            ' FindMember returns Nothing when the class has no such member, and then the subtitle
            ' and map centre are left unchanged.
            Dim mb As XPMemberInfo = Datasource.ClassInfo.FindMember("DESCRIPTION")
            If Not Object.Equals(mb, Nothing) Then
                con.Subtitle = String.Format("Εύρεση πολυγώνου για : {0}", Datasource.GetMemberValue("DESCRIPTION"))
                ' This line expects the record to also have Lat and Lon members whose values
                ' convert to Double. A failure here is caught and shown in the message box below.
                con.Map.CenterPoint = New GeoPoint(CType(Datasource.GetMemberValue("Lat"), Double),
                                                   CType(Datasource.GetMemberValue("Lon"), Double))
            End If
            View.ActivateContainer(con)

        Catch ex As Exception
            ShowMessageBox("Εμφάνιση φόρμας πολυγόνων", ex.Message, Windows.Forms.MessageBoxButtons.OK)
        End Try
    End Sub

#End Region

#Region "Audit Tables"

    ''' <summary>
    ''' A flyout exposed read-only through AuditsFly; this class never assigns it a value.
    ''' </summary>
    Private Shared _AuditsFly As Flyout
    Public Shared ReadOnly Property AuditsFly() As Flyout
        Get
            Return _AuditsFly
        End Get
    End Property

#End Region

#Region "Find Location"

    ''' <summary>
    ''' The location page is created once and reused, so consecutive ShowGeoCode calls share its
    ''' state until Assign replaces the record.
    ''' </summary>
    Private Shared _FindLocation As SplitGroup
    Public Shared Function FindLocation() As SplitGroup
        If _FindLocation Is Nothing Then
            _FindLocation = New FindLocation
        End If
        Return _FindLocation
    End Function

    ''' <summary>
    ''' The polygon page is created once and reused, in the same way as the location page.
    ''' </summary>
    Private Shared _FindPolygons As Page
    Public Shared Function FindPolygons() As Page
        If _FindPolygons Is Nothing Then
            _FindPolygons = New FindPolygons
        End If
        Return _FindPolygons
    End Function

#End Region

#Region "Flyouts"

    ''' <summary>
    ''' The field is typed as the concrete flyout, but the property returns it as a plain Flyout.
    ''' </summary>
    Private Shared _GridLookUpActionFly As GridLookUpActionFly

    ''' <summary>
    ''' Created on first access; PanelButton_ButtonClick reads its Document.
    ''' </summary>
    Public Shared ReadOnly Property GridLookUpActionFly() As Flyout
        Get
            If _GridLookUpActionFly Is Nothing Then
                _GridLookUpActionFly = New GridLookUpActionFly()
            End If
            Return _GridLookUpActionFly
        End Get
    End Property


    ''' <summary>
    ''' Another flyout created on first access and reused.
    ''' </summary>
    Private Shared _NewDocActionFly As NewDocActionFly

    Public Shared ReadOnly Property NewDocActionFly() As Flyout
        Get
            If _NewDocActionFly Is Nothing Then
                _NewDocActionFly = New NewDocActionFly()
            End If
            Return _NewDocActionFly
        End Get
    End Property

    ''' <summary>
    ''' Copies the Tag of the clicked panel button onto the Control of the lookup flyout's document,
    ''' which lets the flyout's content see which button was pressed. The cast requires that flyout
    ''' to have a Document.
    ''' </summary>
    Private Shared Sub PanelButton_ButtonClick(ByVal sender As Object, ByVal e As ButtonEventArgs)
        CType(GridLookUpActionFly.Document, BaseDocument).Control.Tag = CType(e.Button, BaseButton).Tag
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Iterates the view's documents as Object, so doc.Control is resolved late at run time.
    ''' Returns the first document whose control equals the argument, or Nothing.
    ''' </summary>
    Public Shared Function FindDocument(ByVal Control As Object) As BaseDocument
        Dim ret_val As BaseDocument = Nothing
        For Each doc As Object In UIHelper.View.Documents
            If Object.Equals(doc.Control, Control) Then
                ret_val = CType(doc, BaseDocument)
                Exit For
            End If
        Next
        Return ret_val
    End Function

    ''' <summary>
    ''' Builds a column-style name from Info's table name and the member's display name, falling
    ''' back to the member name when the display name is empty. For example, table "Customer" with
    ''' display name "City" gives "Customer_City". The table always comes from Info, even when the
    ''' member is declared on a base class.
    ''' </summary>
    Public Shared Function FieldName(ByVal Info As XPClassInfo, ByVal Field As XPMemberInfo) As String
        Dim Ret_val As String = Nothing
        Dim tbl As String = Nothing
        If Info Is Field.Owner Then
            tbl = Info.TableName
        Else
            tbl = Info.TableName
        End If
        If Not Field.DisplayName = "" Then
            Ret_val = String.Format("{0}_{1}", tbl, Field.DisplayName)
        Else
            Ret_val = String.Format("{0}_{1}", tbl, Field.Name)
        End If
        Return Ret_val
    End Function

    ''' <summary>
    ''' Members declared on the three base model classes listed by full name keep their bare name.
    ''' Any other member is prefixed with its owning class's table name; for example, a member
    ''' "Total" owned by table "Orders" gives "Orders_Total".
    ''' </summary>
    Public Shared Function FieldName(ByVal Field As XPMemberInfo) As String
        Dim Ret_val As String = Nothing
        If Object.Equals(Field.Owner.FullName, "NortaVan.Data.PersistentObjects.Model.Auxiliary") Then
            Ret_val = Field.Name
        ElseIf Object.Equals(Field.Owner.FullName, "NortaVan.Data.BaseObjects.Model.GuidBase") Then
            Ret_val = Field.Name
        ElseIf Object.Equals(Field.Owner.FullName, "NortaVan.Data.BaseObjects.Model.IntBase") Then
            Ret_val = Field.Name
        Else
            Ret_val = String.Format("{0}_{1}", Field.Owner.TableName, Field.Name)
        End If
        Return Ret_val
    End Function

#End Region

#Region "Resources"

    ''' <summary>
    ''' The resource assembly is loaded by name on first access and then cached. AppDomain.Load
    ''' throws when the assembly cannot be found.
    ''' </summary>
    Private Shared _ResLibrary As System.Reflection.Assembly
    Public Shared ReadOnly Property Resources() As System.Reflection.Assembly
        Get
            If _ResLibrary Is Nothing Then
                _ResLibrary = AppDomain.CurrentDomain.Load("NortaVan.Core.Resources")
            End If
            Return _ResLibrary
        End Get
    End Property

    ''' <summary>
    ''' Returns the named resource string, or one part of it when Part is not -1, splitting on ";".
    ''' For example, the value "Order;Orders" with Part 1 gives "Orders". A missing resource, a Part
    ''' past the last piece or any other exception leaves ret_val as Name.
    ''' </summary>
    Public Shared Function GetResourceText(ByVal Manager As ResourceManager, ByVal Name As String,
        Optional Part As Int32 = -1) As String
        Dim ret_val As String = Name
        Try
            ' A Nothing result means the resource is absent, and the function then keeps Name as
            ' its result.
            Dim tx As String = Manager.GetString(Name)
            If Not Object.Equals(tx, Nothing) Then
                If Part = -1 Then
                    ret_val = Manager.GetString(Name)
                Else
                    ret_val = Manager.GetString(Name).Split(";")(Part)
                End If
            End If

        Catch ex As Exception
            ret_val = Name
        End Try
        Return ret_val
    End Function

    ''' <summary>
    ''' Returns Nothing when the resource is missing or is not an image. A failed cast is caught and
    ''' ignored.
    ''' </summary>
    Public Shared Function GetResourceImage(ByVal Manager As ResourceManager, ByVal Name As String) As Drawing.Image
        Dim ret_val As Drawing.Image = Nothing
        Try
            ret_val = CType(Manager.GetObject(Name), Drawing.Image)
        Catch ex As Exception

        End Try
        Return ret_val
    End Function

    ''' <summary>
    ''' Looks up TableName, then TableName followed by "s", in the Tables resources. It returns the
    ''' requested ";"-separated part, or TableName when neither key exists. For example, with
    ''' "Order" missing and "Orders" holding "Order;Orders", Part 0 gives "Order". A Part beyond the
    ''' last piece is not caught and throws.
    ''' </summary>
    Public Shared Function LocalizedSubTitle(ByVal TableName As String, ByVal Part As Int16) As String
        Dim ret_val As String = TableName
        Dim sTxt As String = Tables.ResourceManager.GetString(TableName)
        If Object.Equals(sTxt, Nothing) Then
            Dim sName As String = String.Format("{0}s", TableName)
            sTxt = Tables.ResourceManager.GetString(sName)
        End If
        If Not Object.Equals(sTxt, Nothing) Then
            ret_val = sTxt.Split(";")(Part)
        End If
        Return ret_val
    End Function

#End Region

#Region "Messages"

    ''' <summary>
    ''' A flyout command whose Result getter always reports OK, whatever was assigned. Choosing it
    ''' therefore closes a dialog with OK, and callers read that as a request to send.
    ''' </summary>
    Public Class SendFlyoutCommand
        Inherits FlyoutCommand

        Public Overrides Property Result As Windows.Forms.DialogResult
            Get
                Return Windows.Forms.DialogResult.OK
            End Get
            Set(value As Windows.Forms.DialogResult)
                ' The assigned value is still passed to the base class, but the getter above
                ' ignores it.
                MyBase.Result = value
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Builds an action with an empty caption and description and the standard Yes and No commands.
    ''' </summary>
    Private Shared Function MesseBoxAction() As FlyoutAction
        Dim Ret_Val As New FlyoutAction()
        Ret_Val.Caption = ""
        Ret_Val.Description = ""
        ' Create standard commands  
        Ret_Val.Commands.Add(FlyoutCommand.Yes)
        Ret_Val.Commands.Add(FlyoutCommand.No)
        Return Ret_Val
    End Function
    ''' <summary>
    ''' Builds a Yes, No and Cancel action with custom texts and a fixed caption, wraps it in a new
    ''' Flyout named "DbMessageBox" and registers it in the view. The flyout is returned without
    ''' being shown, so the caller activates it. Each call adds another flyout to
    ''' View.ContentContainers.
    ''' </summary>
    Public Shared Function ShowDbMessage(ByVal Title As String, ByVal Message As String) As Flyout
        Media.SystemSounds.Question.Play()
        Dim action As FlyoutAction = New FlyoutAction With {
           .Image = ButtonImages.Refresh,
           .Description = Message,
               .Caption = "Ελεγχος συγχρονισμού"}
        ' Create standard commands  
        action.Commands.Add(New FlyoutCommand() With {.Result = System.Windows.Forms.DialogResult.Yes, .Text = "Ναί"})
        action.Commands.Add(New FlyoutCommand() With {.Result = System.Windows.Forms.DialogResult.No, .Text = "Οχι"})
        action.Commands.Add(New FlyoutCommand() With {.Result = System.Windows.Forms.DialogResult.Cancel, .Text = "Ακυρο"})
        ' The flyout is created on Manager.Container, so Manager must be assigned.
        Dim Flyout As New Flyout(Manager.Container)
        Flyout.Name = "DbMessageBox"
        View.ContentContainers.Add(Flyout)
        Flyout.Action = action
        Return Flyout
    End Function

    ''' <summary>
    ''' Shows a modal flyout dialog that replaces MessageBox. Commands come from Buttons, a label
    ''' that wraps at 800 pixels holds the text, the height comes from the line count, and the
    ''' colours come from the icon. Returns the DialogResult of the chosen command. A Buttons value
    ''' not listed below adds no commands.
    ''' </summary>
    Public Shared Function ShowMessageBox(ByVal Title As String, ByVal Message As String,
        ByVal Buttons As Windows.Forms.MessageBoxButtons,
        Optional ByVal MessageBoxIcon As Windows.Forms.MessageBoxIcon = Windows.Forms.MessageBoxIcon.None) As System.Windows.Forms.DialogResult
        Media.SystemSounds.Asterisk.Play()
        Dim ret_val As New System.Windows.Forms.DialogResult
        ret_val = Windows.Forms.DialogResult.None
        Dim action As New FlyoutAction With {
           .Image = ButtonImages.settings,
           .Description = Message}
        Select Case Buttons
            Case Windows.Forms.MessageBoxButtons.OK
                ' Create standard commands  
                action.Commands.Add(FlyoutCommand.OK)
            Case Windows.Forms.MessageBoxButtons.OKCancel
                ' Create standard commands  
                action.Commands.Add(FlyoutCommand.OK)
                action.Commands.Add(FlyoutCommand.Cancel)
            Case Windows.Forms.MessageBoxButtons.AbortRetryIgnore
                ' Create command for abort/retry/ignore  
                action.Commands.Add(FlyoutCommand.Abort)
                action.Commands.Add(FlyoutCommand.Retry)
                action.Commands.Add(FlyoutCommand.Ignore)
            Case Windows.Forms.MessageBoxButtons.YesNoCancel
                ' Create command for yes/no/cancel  
                action.Commands.Add(FlyoutCommand.Yes)
                action.Commands.Add(FlyoutCommand.No)
                action.Commands.Add(FlyoutCommand.Cancel)
            Case Windows.Forms.MessageBoxButtons.YesNo
                ' Create command for yes/no  
                action.Commands.Add(FlyoutCommand.Yes)
                action.Commands.Add(FlyoutCommand.No)
        End Select
        action.Caption = Title
        ' AutoSizeMode Vertical with a fixed width lets the label grow downward as wrapped text
        ' needs room; the height is then overridden below.
        Dim Ctrl As New LabelControl With {
           .AutoSizeMode = LabelAutoSizeMode.Vertical,
           .Width = 800,
           .Height = 200
        }
        Dim defaultFont As Font = AppearanceObject.DefaultFont
        With Ctrl
            .Padding() = New Padding(0, 25, 0, 20)
            .Appearance.Font = New Font(defaultFont.FontFamily, 14)
            .Appearance.TextOptions.VAlignment = VertAlignment.Top
            .Appearance.TextOptions.WordWrap = WordWrap.Wrap
            .ShowToolTips = False
            .Text = Message
        End With
        'Compute expected label size
        Dim expectedSize As System.Drawing.Size = System.Drawing.Size.Empty
        ' Both the Graphics object and the GraphicsCache are disposed by their Using blocks as
        ' soon as the text size is measured.
        Using graphics As Drawing.Graphics = Ctrl.CreateGraphics
            Using cache As New DevExpress.Utils.Drawing.GraphicsCache(graphics)
                expectedSize = Ctrl.Appearance.CalcTextSizeInt(cache, Ctrl.Text, Ctrl.Width)
            End Using
        End Using
        'Wordwrap and lines cause errors in calculations
        'Search for word-wrap occurence in message
        Dim Count As Int32 = Message.TrimEnd(ControlChars.CrLf).Split(ControlChars.CrLf).Count
        ' One piece keeps the default height of 200. Otherwise, the untrimmed message's piece
        ' count picks a band: up to 4 gives 120, up to 7 gives 200, up to 12 gives 300 and more
        ' gives 400. For example, a message splitting into 6 pieces gets 200.
        Select Case Count
            'No CRLF
            Case <= 1
                Ctrl.Height = 200
            Case Else
                Select Case Message.Split(ControlChars.CrLf).Count
                    Case <= 4
                        Ctrl.Height = 120
                    Case <= 7
                        Ctrl.Height = 200
                    Case <= 12
                        Ctrl.Height = 300
                    Case Else
                        Ctrl.Height = 400
                End Select
        End Select
        'Create flyoutDialog
        Dim Dlg As New FlyoutDialog(Manager.ContainerControl, action, Ctrl)
        Dlg.Name = "MessageBox"
        With Dlg
            ' Maps the icon to dialog colours and keeps the label's ForeColor in line with them:
            ' red for error types, green for Question, gold for warnings and white otherwise.
            Select Case MessageBoxIcon
                Case Windows.Forms.MessageBoxIcon.None
                    .Properties.Appearance.BackColor = Drawing.Color.White
                    .Properties.Appearance.ForeColor = Drawing.Color.Black
                    Ctrl.ForeColor = Drawing.Color.Black
                Case Windows.Forms.MessageBoxIcon.Error, Windows.Forms.MessageBoxIcon.Stop, Windows.Forms.MessageBoxIcon.Hand
                    .Properties.Appearance.BackColor = Drawing.Color.Red
                    .Properties.Appearance.ForeColor = Drawing.Color.White
                    Ctrl.ForeColor = Drawing.Color.White
                    ' Error-type dialogs get an extra send command after the standard ones. Since
                    ' SendFlyoutCommand always reports OK, a caller that passed OK buttons cannot
                    ' tell send from OK.
                    action.Commands.Add(New SendFlyoutCommand() With {.Text = "Αποστολή", .Result = Windows.Forms.DialogResult.OK})
                Case Windows.Forms.MessageBoxIcon.Question
                    .Properties.Appearance.BackColor = Drawing.Color.Green
                    .Properties.Appearance.ForeColor = Drawing.Color.White
                    Ctrl.ForeColor = Drawing.Color.White
                Case Windows.Forms.MessageBoxIcon.Exclamation, Windows.Forms.MessageBoxIcon.Warning
                    .Properties.Appearance.BackColor = Drawing.Color.Gold
                    .Properties.Appearance.ForeColor = Drawing.Color.Black
                    Ctrl.ForeColor = Drawing.Color.Black
                Case Windows.Forms.MessageBoxIcon.Asterisk, Windows.Forms.MessageBoxIcon.Information
                    .Properties.Appearance.BackColor = Drawing.Color.White
                    .Properties.Appearance.ForeColor = Drawing.Color.Black
                    Ctrl.ForeColor = Drawing.Color.Black
            End Select
        End With

        ' ShowDialog blocks until a command is chosen or the dialog is closed.
        ret_val = Dlg.ShowDialog
        Return ret_val
    End Function

    ''' <summary>
    ''' A schema-correction exception from the persistence layer gets the fixed upgrade notice.
    ''' Every other exception gets the detailed error box with its message, stack trace and inner
    ''' message.
    ''' </summary>
    Public Shared Function ShowMessageBox(ByVal Title As String, ex As System.Exception) As Windows.Forms.DialogResult
        If TypeOf ex Is DevExpress.Xpo.DB.Exceptions.SchemaCorrectionNeededException Then
            Return ShowSchemaException()
        Else
            Return ShowErrorBox(Title, ex)
        End If
    End Function

    ''' <summary>
    ''' A single progress dialog shared by callers in the assembly, built on first read and reused
    ''' afterwards.
    ''' </summary>
    Protected Shared _ProgressFlyout As FlyoutDialog

    ''' <summary>
    ''' The dialog holds a ProgressBarControl named "ProgressBar", which callers can find by that
    ''' name to update progress. It is bound to Manager.ContainerControl at first access, so Manager
    ''' must be set before then.
    ''' </summary>
    Protected Friend Shared ReadOnly Property ProgressFlyout() As FlyoutDialog
        Get
            If Object.Equals(_ProgressFlyout, Nothing) Then
                Dim action As New FlyoutAction With {
                       .Image = ButtonImages.settings}
                Dim Ctrl As New ProgressBarControl With {
                   .Name = "ProgressBar",
                   .Width = 800,
                   .Height = 60
                }
                Ctrl.Padding() = New Padding(30)
                _ProgressFlyout = New FlyoutDialog(Manager.ContainerControl, action, Ctrl) With {
                   .Name = "ProgressBar"}
            End If
            Return _ProgressFlyout
        End Get
    End Property

    ''' <summary>
    ''' Shows a fixed database-upgrade notice in red with OK and send commands. Both commands return
    ''' OK, so the result does not tell them apart.
    ''' </summary>
    Public Shared Function ShowSchemaException() As Windows.Forms.DialogResult
        Media.SystemSounds.Asterisk.Play()
        Dim ret_val As New System.Windows.Forms.DialogResult
        ret_val = Windows.Forms.DialogResult.None
        Dim msg As String = "Η βάση δεδομένων απαιτεί αναβάθμιση"
        Dim action As New FlyoutAction With {
           .Image = ButtonImages.settings,
           .Description = msg}
        action.Commands.Add(FlyoutCommand.OK)
        action.Caption = "Ελεγχος βάσης δεδομένων"
        Dim Ctrl As New LabelControl With {
           .AutoSizeMode = LabelAutoSizeMode.Vertical,
           .Width = 800,
           .Height = 200
        }
        Dim defaultFont As Font = AppearanceObject.DefaultFont
        With Ctrl
            .Padding() = New Padding(0, 25, 0, 20)
            .Appearance.Font = New Font(defaultFont.FontFamily, 14)
            .Appearance.TextOptions.VAlignment = VertAlignment.Top
            .Appearance.TextOptions.WordWrap = WordWrap.Wrap
            .ShowToolTips = False
        End With
        Dim Flyout As New FlyoutDialog(Manager.ContainerControl, action, Ctrl)
        Flyout.Name = "MessageBox"
        With Flyout
            .Properties.Appearance.BackColor = Drawing.Color.Red
            .Properties.Appearance.ForeColor = Drawing.Color.White
            Ctrl.ForeColor = Drawing.Color.White
            action.Commands.Add(New SendFlyoutCommand() With {.Text = "Αποστολή", .Result = Windows.Forms.DialogResult.OK})
        End With
        Ctrl.Text = msg
        ret_val = Flyout.ShowDialog
        Return ret_val
    End Function

    ''' <summary>
    ''' Builds a three-line report with the message, the stack trace and one level of
    ''' inner-exception message, writing "n/a" when there is none. It is shown in red at font size
    ''' 12, smaller than the other dialogs, to fit long stack traces. The send command returns OK
    ''' and Cancel returns Cancel, so OK means the user chose to send.
    ''' </summary>
    Private Shared Function ShowErrorBox(ByVal Title As String, ByVal ex As System.Exception) As Windows.Forms.DialogResult
        Media.SystemSounds.Asterisk.Play()
        Dim ret_val As New System.Windows.Forms.DialogResult
        ret_val = Windows.Forms.DialogResult.None
        Dim msg As New Text.StringBuilder
        msg.AppendLine(String.Format("Msg : {0}", ex.Message))
        msg.AppendLine(String.Format("Stk : {0}", ex.StackTrace))
        If Not Object.Equals(ex.InnerException, Nothing) Then
            msg.AppendLine(String.Format("Inr : {0}", ex.InnerException.Message))
        Else
            msg.AppendLine(String.Format("Inr : {0}", "n/a"))
        End If
        Dim message As String = msg.ToString
        Dim action As New FlyoutAction With {
           .Image = ButtonImages.settings,
           .Description = message}
        action.Commands.Add(New SendFlyoutCommand() With {.Text = "Αποστολή", .Result = Windows.Forms.DialogResult.OK})
        action.Commands.Add(FlyoutCommand.Cancel)
        action.Caption = Title
        Dim Ctrl As New LabelControl With {
           .AutoSizeMode = LabelAutoSizeMode.Vertical,
           .Width = 800,
           .Height = 200
        }
        Dim defaultFont As Font = AppearanceObject.DefaultFont
        With Ctrl
            .Padding() = New Padding(0, 25, 0, 20)
            .Appearance.Font = New Font(defaultFont.FontFamily, 12)
            .Appearance.TextOptions.VAlignment = VertAlignment.Top
            .Appearance.TextOptions.WordWrap = WordWrap.Wrap
            .ShowToolTips = False
        End With
        Dim Flyout As New FlyoutDialog(Manager.ContainerControl, action, Ctrl)
        Flyout.Name = "ErrorBox"
        With Flyout
            .Properties.Appearance.BackColor = Drawing.Color.Red
            .Properties.Appearance.ForeColor = Drawing.Color.White
            Ctrl.ForeColor = Drawing.Color.White
        End With
        Ctrl.Text = message
        ret_val = Flyout.ShowDialog
        Return ret_val
    End Function

#Region "Save Changes Message"

    ''' <summary>
    ''' Asks whether to save a modified record by reusing ShowMessageBox with YesNo and the Question
    ''' icon, which gives a green dialog. The two sentences are separated by a line feed.
    ''' </summary>
    Public Shared Function ShowSaveChangesMessage() As Windows.Forms.DialogResult
        Media.SystemSounds.Asterisk.Play()
        Dim msg As String = String.Format("{0}{1}{2}", "Η εγγραφή έχει τροποποιηθεί !", ControlChars.Lf, "Θέλετε να αποθηκεύσετε τις αλλαγές ?")
        Return ShowMessageBox("Αποθήκευση μεταβολών", msg, Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question)
    End Function

    ''' <summary>
    ''' A standalone green Yes/No save prompt that does not go through ShowMessageBox. Its message
    ''' is a single line, so the label height stays fixed at 200.
    ''' </summary>
    Public Shared Function ShowSaveRecordMessage() As Windows.Forms.DialogResult
        Media.SystemSounds.Asterisk.Play()
        Dim ret_val As New System.Windows.Forms.DialogResult
        ret_val = Windows.Forms.DialogResult.None
        Dim tit As String = "Αποθήκευση αλλαγών"
        Dim msg As String = "Η εγγραφή έχει τροποποιηθεί . Θέλετε να αποθηκεύσετε τις αλλαγές ? "
        Dim action As New FlyoutAction With {
           .Image = ButtonImages.settings,
           .Description = msg}
        ' Create standard commands  
        action.Commands.Add(FlyoutCommand.Yes)
        action.Commands.Add(FlyoutCommand.No)
        action.Caption = tit
        Dim Ctrl As New LabelControl With {
           .AutoSizeMode = LabelAutoSizeMode.Vertical,
           .Width = 800,
           .Height = 200
        }
        Dim defaultFont As Font = AppearanceObject.DefaultFont
        With Ctrl
            .Padding() = New Padding(0, 25, 0, 20)
            .Appearance.Font = New Font(defaultFont.FontFamily, 14)
            .Appearance.TextOptions.VAlignment = VertAlignment.Top
            .Appearance.TextOptions.WordWrap = WordWrap.Wrap
            .ShowToolTips = False
            .Text = msg
        End With
        'Compute expected label size
        Dim expectedSize As System.Drawing.Size = System.Drawing.Size.Empty
        Using graphics As Drawing.Graphics = Ctrl.CreateGraphics
            Using cache As New DevExpress.Utils.Drawing.GraphicsCache(graphics)
                expectedSize = Ctrl.Appearance.CalcTextSizeInt(cache, Ctrl.Text, Ctrl.Width)
            End Using
        End Using
        'Wordwrap and lines cause errors in calculations
        Dim Count As Int32 = msg.TrimEnd(ControlChars.CrLf).Split(ControlChars.CrLf).Count
        Ctrl.Height = 200
        Dim Flyout As New FlyoutDialog(Manager.ContainerControl, action, Ctrl)
        Flyout.Name = "MessageBox"
        With Flyout
            .Properties.Appearance.BackColor = Drawing.Color.Green
            .Properties.Appearance.ForeColor = Drawing.Color.White
            Ctrl.ForeColor = Drawing.Color.White
        End With
        ret_val = Flyout.ShowDialog
        Return ret_val
    End Function

#End Region

#End Region

#Region "Progress Flyouts"

#End Region

#Region "OSRM"

    ''' <summary>
    ''' The routing address, parsed once and cached for the rest of the session. Later changes to
    ''' the company's address are not picked up.
    ''' </summary>
    Private Shared _RouteUri As Uri
    Private Shared ReadOnly Property RouteUri As Uri
        Get
            If Object.Equals(_RouteUri, Nothing) Then
                ' On success, TryCreate writes the parsed URI into _RouteUri through its out
                ' parameter, and the property returns it at once. On failure, a built-in default
                ' address is cached instead.
                If Uri.TryCreate(CType(dbHelper.Defaults.CurrentDevice, Device).Branch.Company.GIS_osrm, UriKind.RelativeOrAbsolute, _RouteUri) = True Then
                    Return _RouteUri
                Else : _RouteUri = New Uri("http://routing.example:5101", UriKind.RelativeOrAbsolute)
                End If
            End If
            Return _RouteUri
        End Get
    End Property

    ''' <summary>
    ''' The routing client, built on first use from RouteUri.
    ''' </summary>
    Private Shared _osrm As Osrm5x
    Public Shared ReadOnly Property osrm As Osrm5x
        Get
            If Object.Equals(_osrm, Nothing) Then
                ' Follows the OSRM HTTP API shape: the service base address, then the API version
                ' "v1" and the "driving" profile.
                _osrm = New Osrm5x(RouteUri.ToString, "v1", "driving")
            End If
            Return _osrm
        End Get
    End Property

#End Region

#Region "Google API Key"

    ''' <summary>
    ''' Public shared fields, so any code can overwrite these map defaults at run time. The centre
    ''' point is kept as a single comma-separated pair of coordinates.
    ''' </summary>
    Public Shared GIS_Google_CenterPoint As String = "22.9521853,40.5828343"
    Public Shared GIS_Google_Api_Key As String = "YOUR_GOOGLE_API_KEY"
    ''' <summary>
    ''' This field has no As clause, so it is typed Object rather than String.
    ''' </summary>
    Public Shared GIS_Google_Api_Key_Geocoding = "YOUR_GOOGLE_GEOCODING_API_KEY"
    Public Shared GIS_Google_ZoomLevel As Int16 = 16

#End Region

    ''' <summary>
    ''' Finds or creates the index pages and calendars that list records.
    ''' </summary>
    Public Class IndexPages

        ''' <summary>
        ''' Looks for an existing container named "idx_" plus the class's full name, or "fidx_" for
        ''' the flyout form; for example, "idx_Sales.Customer". When none exists, a new page or
        ''' flyout is built from the class info, which must be a ReflectionClassInfo. The new
        ''' instance is not added to View.ContentContainers here.
        ''' </summary>
        Public Shared Function FindIndex(ByVal Info As XPClassInfo, Optional ByVal IsFlyout As Boolean = False) As Object
            Dim ret_val As Object = Nothing
            Dim Indexes As ContentContainerCollection = View.ContentContainers
            Dim PageName As String = Nothing
            Select Case IsFlyout
                Case False
                    PageName = String.Format("idx_{0}", Info.FullName)
                Case True
                    PageName = String.Format("fidx_{0}", Info.FullName)
            End Select
            ret_val = Indexes(PageName)
            If Object.Equals(ret_val, Nothing) Then
                Select Case IsFlyout
                    Case False
                        ret_val = New AuxilaryPage(CType(Info, DevExpress.Xpo.Metadata.ReflectionClassInfo))
                    Case True
                        ret_val = New Auxilaryfly(CType(Info, DevExpress.Xpo.Metadata.ReflectionClassInfo))
                End Select
            End If
            Return ret_val
        End Function

        ''' <summary>
        ''' Does the same for a member, keyed by the member's type, so a reference property finds
        ''' the index of the class it points to. The new page is built from the Type directly.
        ''' </summary>
        Public Shared Function FindIndex(ByVal Info As XPMemberInfo, Optional ByVal IsFlyout As Boolean = False) As Object
            Dim ret_val As Object = Nothing
            Dim Indexes As ContentContainerCollection = View.ContentContainers
            Dim PageName As String = Nothing
            Select Case IsFlyout
                Case False
                    PageName = String.Format("idx_{0}", Info.MemberType.FullName)
                Case True
                    PageName = String.Format("fidx_{0}", Info.MemberType.FullName)
            End Select
            ret_val = Indexes(PageName)
            If Object.Equals(ret_val, Nothing) Then
                Select Case IsFlyout
                    Case False
                        ret_val = New AuxilaryPage(Info.MemberType)
                    Case True
                        ret_val = New Auxilaryfly(Info.MemberType)
                End Select
            End If
            Return ret_val
        End Function

        ''' <summary>
        ''' Returns the first existing tile calendar with the given target, or builds a new one. The
        ''' new one is not registered in the view here.
        ''' </summary>
        Public Shared Function FindIndexTileCalendar(ByVal Target As CalendarTarget) As IndexTileCalendar
            Dim Indexes = From e As IContentContainer In View.ContentContainers Where TypeOf e Is IndexTileCalendar AndAlso CType(e, IndexTileCalendar).CalendarTarget = Target
            Dim ret_val As IndexTileCalendar = Indexes.Select(Function(o) CType(o, IndexTileCalendar)).FirstOrDefault

            If Object.Equals(ret_val, Nothing) Then
                ret_val = New IndexTileCalendar(Target)
            End If
            Return ret_val
        End Function

        ''' <summary>
        ''' Scans all types in the page's assembly for an oIndexHelperInfos attribute whose Value
        ''' has the same full name as the page's class. The first match is instantiated with the
        ''' page's IndexControl as its constructor argument. Any exception, such as a type-load
        ''' failure from GetTypes, is written to the debug output and Nothing is returned.
        ''' </summary>
        Public Shared Function FindIndexPageHelper(ByVal Page As IndexPage) As IndexHelper
            Dim ret_val As IndexHelper = Nothing
            Try
                Dim lstOfTypesWithMyAttribute = (From t In Page.Assembly.ExportedTypes
                                                 Where Not Object.Equals(t.GetCustomAttribute(GetType(oIndexHelperInfos)), Nothing)
                                                 Select t).ToList
                Dim res = (From t In Page.Assembly.GetTypes
                           Where Not Object.Equals(t.GetCustomAttribute(GetType(oIndexHelperInfos)), Nothing)
                           Select t).AsEnumerable
                For Each typ As Type In res
                    Dim infos As oIndexHelperInfos = CType(typ.GetCustomAttribute(GetType(oIndexHelperInfos), False), oIndexHelperInfos)
                    If infos.Value.FullName = Page.infos.FullName Then
                        ' CreateInstance returns Nothing when no suitable constructor creates the
                        ' type, and the loop then keeps looking.
                        ret_val = CType(Page.Assembly.CreateInstance(typ.FullName, False, Reflection.BindingFlags.CreateInstance, Nothing, {Page.IndexControl}, Nothing, Nothing), IndexHelper)
                        If Not Object.Equals(ret_val, Nothing) Then
                            Exit For
                        End If
                    End If
                Next
            Catch ex As Exception
                Debug.WriteLine(ex.Message)
            End Try
            Return ret_val
        End Function

    End Class

    ''' <summary>
    ''' Opens record editors and locates or builds the EditorPage and helper objects behind them.
    ''' </summary>
    Public Class RecordEditors

        ''' <summary>
        ''' Loads the record by key in a fresh unit of work from dbHelper.NewUnitOfWork, so each
        ''' opened editor works in its own session. It then binds the record and callbacks to the
        ''' editor for the class and activates it. The caller becomes both Source and Parent.
        ''' </summary>
        Public Shared Sub ShowEditor(ByVal Parent As IContentContainer,
                                      ByVal Info As XPClassInfo,
                                      ByVal RowID As Object,
                                      ByVal OnSave As EditorPage.DoAfter,
                                      ByVal OnDelete As EditorPage.DoAfter,
                                      ByVal KeepControl As Boolean, ByVal RemoveBindings As Boolean)
            Try
                If TypeOf Parent Is EditorPage Then
                    CType(Parent, EditorPage).KeepControl = KeepControl
                ElseIf TypeOf Parent Is SplitGroup Then
                End If
                Dim con As Object = FindEditor(Info)
                Dim Ed As EditorPage = CType(con, EditorPage)
                Ed.Source = Parent
                Ed.Parent = Parent
                Ed.Datasource = CType(dbHelper.NewUnitOfWork.GetObjectByKey(Info, RowID), DevExpress.Xpo.XPBaseObject)
                Ed.OnSaveRecord = OnSave
                Ed.OnDelete = OnDelete
                ' Clearing the local variable does not affect the editor, which stays reachable
                ' through con.
                Ed = Nothing
                View.ActivateContainer(con)

            Catch ex As Exception
                ShowMessageBox("Εμφάνιση φόρμας", ex.Message, Windows.Forms.MessageBoxButtons.OK)
            End Try
        End Sub

        ''' <summary>
        ''' Picks the editor overload that matches the caller: one derived from the calling editor,
        ''' one derived from the calling index page, or, otherwise, one derived from the record's
        ''' class info. The caption is then set to a fixed text, and the record and callbacks are
        ''' bound before activation.
        ''' </summary>
        Public Shared Sub ShowEditor(ByVal Parent As IContentContainer,
                                        ByVal Datasource As DevExpress.Xpo.XPCustomObject,
                                        ByVal OnSave As EditorPage.DoAfter,
                                        ByVal OnDelete As EditorPage.DoAfter,
                                        ByVal KeepControl As Boolean, ByVal RemoveBindings As Boolean,
                                        Optional IndexHelper As IndexHelper = Nothing,
                                        Optional helper As RecordEditorHelper = Nothing)
            Try
                Dim con As EditorPage = Nothing
                If TypeOf Parent Is EditorPage Then
                    CType(Parent, EditorPage).KeepControl = KeepControl
                    con = FindEditor(CType(Parent, EditorPage))
                ElseIf TypeOf Parent Is IndexPage Then
                    con = FindEditor(CType(Parent, IndexPage))
                Else
                    con = FindEditor(Datasource.ClassInfo)
                End If
                CType(con, EditorPage).Caption = "NortaVan"
                CType(con, EditorPage).Source = Parent
                CType(con, EditorPage).Parent = Parent
                CType(con, EditorPage).Datasource = Datasource
                CType(con, EditorPage).OnSaveRecord = OnSave
                CType(con, EditorPage).OnDelete = OnDelete
                View.ActivateContainer(con)

            Catch ex As Exception
                ShowMessageBox("Εμφάνιση φόρμας επεξεργασίας εγγραφής", ex.Message, Windows.Forms.MessageBoxButtons.OK)
            End Try
        End Sub

        ''' <summary>
        ''' Holds the editor in an Object variable, so the property assignments below are late-bound
        ''' and resolved at run time.
        ''' </summary>
        Public Shared Sub ShowEditor(ByVal Parent As IContentContainer,
                        ByVal Datasource As DevExpress.Xpo.XPCustomObject,
                        ByVal OnSave As EditorPage.DoAfter,
                        ByVal OnDelete As EditorPage.DoAfter,
                        ByVal KeepControl As Boolean, ByVal RemoveBindings As Boolean)
            Try
                If TypeOf Parent Is EditorPage Then
                    CType(Parent, EditorPage).KeepControl = KeepControl
                End If
                Dim con As Object = FindEditor(Datasource.ClassInfo)
                con.Source = Parent
                con.Parent = Parent
                con.Datasource = Datasource
                con.OnSaveRecord = OnSave
                con.OnDelete = OnDelete
                View.ActivateContainer(con)

            Catch ex As Exception
                ShowMessageBox("Εμφάνιση φόρμας επεξεργασίας εγγραφής", ex.Message, Windows.Forms.MessageBoxButtons.OK)
            End Try
        End Sub

        ''' <summary>
        ''' Looks up an existing editor registered under the class's full name. When none exists, it
        ''' builds a new page and attaches a page helper found by reflection in the default controls
        ''' assembly. Info must be a ReflectionClassInfo.
        ''' </summary>
        Public Shared Function FindEditor(ByVal Info As XPClassInfo) As EditorPage
            Dim ret_val As EditorPage = CType(View.ContentContainers(Info.FullName), EditorPage)
            If Object.Equals(ret_val, Nothing) Then
                ret_val = New EditorPage(CType(Info, DevExpress.Xpo.Metadata.ReflectionClassInfo), False, Nothing, False, False)
                If Object.Equals(ret_val.EditorPageHelper, Nothing) Then
                    ret_val.EditorPageHelper = FindEditorPageHelper(ret_val, Nothing)
                End If
            End If
            Return ret_val
        End Function

        ''' <summary>
        ''' Finds the editor registered under the index page's class name, or builds one from the
        ''' index page itself. A newly built editor gets no helper lookup here.
        ''' </summary>
        Public Shared Function FindEditor(ByVal Page As IndexPage) As EditorPage
            Dim ret_val As EditorPage = CType(View.ContentContainers(Page.infos.FullName), EditorPage)
            If Object.Equals(ret_val, Nothing) Then
                ret_val = New EditorPage(Page, False, False)
            End If
            Return ret_val
        End Function

        ''' <summary>
        ''' Does the same as the index-page overload, but builds the editor from another editor
        ''' page.
        ''' </summary>
        Public Shared Function FindEditor(ByVal Page As EditorPage) As EditorPage
            Dim ret_val As EditorPage = CType(View.ContentContainers(Page.infos.FullName), EditorPage)
            If Object.Equals(ret_val, Nothing) Then
                ret_val = New EditorPage(Page, False, False)
            End If
            Return ret_val
        End Function

        ''' <summary>
        ''' Scans the entry assembly for classes that derive directly from RecordEditorHelper and
        ''' carry oHelperInfos, and matches the attribute's Value to the editor's class. Classes
        ''' that derive through an intermediate type are skipped.
        ''' </summary>
        Public Shared Function FindEditorHelper(ByVal Editor As oRecordEditor) As RecordEditorHelper
            Dim ret_val As RecordEditorHelper = Nothing
            Dim lstOfTypesWithMyAttribute = From p As Type In Assembly.GetEntryAssembly.GetTypes
                                            Where p.IsClass AndAlso p.BaseType.Equals(GetType(RecordEditorHelper)) AndAlso Not Object.Equals(p.GetCustomAttribute(GetType(oHelperInfos), False), Nothing)
                                            Select p
            For Each typ As Type In lstOfTypesWithMyAttribute
                Dim infos As oHelperInfos = CType(typ.GetCustomAttribute(GetType(oHelperInfos), False), oHelperInfos)
                If infos.Value.FullName = Editor.Infos.FullName Then
                    ' The instance is created through the executing assembly with the editor as
                    ' its constructor argument. A Nothing result lets the loop continue to the
                    ' next match, and the function returns Nothing when no match yields an
                    ' instance.
                    ret_val = CType(Assembly.GetExecutingAssembly().CreateInstance(typ.FullName, False, Reflection.BindingFlags.CreateInstance, Nothing, {Editor}, Nothing, Nothing), RecordEditorHelper)
                    If Not Object.Equals(ret_val, Nothing) Then
                        Exit For
                    End If
                End If
            Next
            Return ret_val
        End Function

        ''' <summary>
        ''' Finds the first class in the assembly that derives directly from EditorPageHelper and
        ''' whose oHelperInfos value matches the page's class, then creates it with the page as its
        ''' constructor argument. Types without the attribute are skipped, and Nothing is returned
        ''' when no match exists.
        ''' </summary>
        Public Shared Function FindEditorPageHelper(ByVal Page As EditorPage, Optional assemply As System.Reflection.Assembly = Nothing) As EditorPageHelper
            Dim ret_val As EditorPageHelper = Nothing
            If Object.Equals(assemply, Nothing) Then
                ' When no assembly is given, helpers are looked up in NortaVan.UI.Controls,
                ' which is loaded by name into the current application domain.
                assemply = AppDomain.CurrentDomain.Load("NortaVan.UI.Controls")
            End If
            ' This check matters only when the caller passed an assembly. The default Load throws
            ' instead of returning Nothing.
            If Not Object.Equals(assemply, Nothing) Then
                Dim lstOfTypesWithMyAttribute = From p As Type In assemply.GetTypes
                                                Where p.IsClass AndAlso p.BaseType.Equals(GetType(EditorPageHelper))
                                                Select p
                For Each typ As Type In lstOfTypesWithMyAttribute
                    Dim infos As oHelperInfos = CType(typ.GetCustomAttribute(GetType(oHelperInfos), False), oHelperInfos)
                    If Not Object.Equals(infos, Nothing) Then
                        If infos.Value.FullName = Page.infos.FullName Then
                            ret_val = CType(assemply.CreateInstance(typ.FullName, False, Reflection.BindingFlags.CreateInstance, Nothing, {Page}, Nothing, Nothing), EditorPageHelper)
                            If Not Object.Equals(ret_val, Nothing) Then
                                Exit For
                            End If
                        End If
                    End If
                Next
            End If
            Return ret_val
        End Function

    End Class

#Region "Constructors"

    ''' <summary>
    ''' The constructor does nothing, because every member is Shared.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' A flyout dialog whose content is a FileManager control.
    ''' </summary>
    Public Class FileDialog
        Inherits FlyoutDialog

        Public Sub New(ByVal Owner As Form, ByVal Action As FlyoutAction)
            MyBase.New(Owner, Action, New FileManager())
        End Sub

        ''' <summary>
        ''' Builds an action with a caption and description and shows the dialog modally. The owner
        ''' is passed where a Form is expected, so at run time it must actually be a Form.
        ''' </summary>
        Public Overloads Shared Function Show(ByVal owner As ContainerControl) As DialogResult
            Dim action As New FlyoutAction
            action.Caption = "Επιλογή αρχείου"
            action.Description = "Close the application?"

            Dim dialog As New FileDialog(owner, action)
            Return dialog.ShowDialog()
        End Function

    End Class

#End Region

End Class
