' Finds or builds WinUI index pages for persistent classes, lazily creates shared pages (branch
' tiles, login, themes, version history, item state), reads text and images from resource
' managers, and reacts to navigation bar events. Index lookup runs in three steps: search
' View.ContentContainers for a non-custom IndexPage with a computed name, then use a page type
' registered in Indexes under the table name, and only then construct a generic IndexPage. Shared
' pages are cached in static fields on first access, and most of them are added to
' View.ContentContainers at that point, so later reads return the same instance. Showing and
' hiding the navigation bar goes through reflection on a non-public member of View.
Imports System.Globalization
Imports System.Reflection
Imports NortaVan.Data
Imports NortaVan.Data.Controler
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010
Imports NortaVan.UI.BaseObjects
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraGrid
Imports NortaVan.Core.General

Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.XtraBars.Ribbon

Partial Public Class UiHelper
    Partial Public Class IndexPages
        ''' <summary>
        ''' Builds the page name from Keep and ViewName and reuses an open page with that name. Keep
        ''' gives "idx_&lt;FullName&gt;", shared by every caller. Otherwise ViewName "Open" with
        ''' FullName "X.Customer" gives "idx_Open_X.Customer". With no ViewName the name gets a
        ''' random number suffix, so the search almost never matches and a fresh page is built.
        ''' </summary>
        Public Shared Function FindIndex(ByVal Info As DevExpress.Xpo.Metadata.XPClassInfo, ByVal Base As Reflection.Assembly, Optional ByVal LoadData As Boolean = True, Optional ByVal Keep As Boolean = True, Optional ByVal ViewName As String = Nothing) As IndexPage
            Dim trueValue As Boolean = True
            Dim idx As IndexPage = Nothing
            Dim name As String = Nothing

            If Keep Then
                name = String.Format("idx_{0}", Info.FullName)
            Else
                ' Branches on whether ViewName is missing. The Case Not trueValue arm is the one
                ' where a ViewName was supplied.
                Select Case ViewName Is Nothing
                    Case Not trueValue
                        name = String.Format("idx_{0}_{1}", ViewName, Info.FullName)
                    Case trueValue
                        name = String.Format("idx_{0}_{1}", Info.FullName, New Random().Next)
                End Select
            End If


            ' Custom index pages are excluded, so they never satisfy this lookup even when their
            ' Name matches. FirstOrDefault yields Nothing when no page matches.
            idx = View.ContentContainers.Select(Function(x) CObj(x)).Where(Function(x)
                                                                                Return TypeOf x Is IndexPage AndAlso Not CType(x, IndexPage).isCustomIndex AndAlso x.Name = name
                                                                            End Function).Select(Function(x) x).FirstOrDefault

            If idx Is Nothing Then
                Dim CSType As Type = Nothing
                ' The registry of specialised page types is keyed by table name, while the search
                ' above used the class full name.
                Dim vname As String = String.Format("idx_{0}", Info.TableName)

                If Indexes.ContainsKey(vname) Then
                    CSType = Indexes.Item(vname)
                End If

                If CSType IsNot Nothing Then
                    ' The registered type is looked up by full name in the assembly that called
                    ' FindIndex and built with its parameterless constructor. Info, Base,
                    ' LoadData, Keep and ViewName are not passed to it, and the result is Nothing
                    ' if that assembly does not define the type.
                    idx = Reflection.Assembly.GetCallingAssembly().CreateInstance(CSType.FullName)
                Else
                    ' The generic page receives every argument. A page created here is returned
                    ' without being added to View.ContentContainers.
                    idx = New IndexPage(Manager, Info, Base, Nothing, LoadData, Keep, ViewName)
                End If
            End If
            Return idx

        End Function
        ''' <summary>
        ''' IsShared False always builds a new generic page and sets its IndexControl.Keep to False.
        ''' IsShared True repeats the name search, registry and fallback sequence of the other
        ''' overload, always using the name "idx_&lt;FullName&gt;".
        ''' </summary>
        Public Shared Function FindIndex(ByVal Info As DevExpress.Xpo.Metadata.XPClassInfo, Optional ByVal IsShared As Boolean = True, Optional ByVal LoadData As Boolean = True) As IndexPage
            Dim trueValue As Boolean = True
            Dim vname As String = String.Format("idx_{0}", Info.FullName)
#Disable Warning BC42016
            Dim idx As IndexPage = Nothing
            Select Case IsShared
                Case Not trueValue
                    Dim helperType As Type = FindIndexHelper(Info)
                    idx = New IndexPage(Manager, Info, Nothing, Nothing, LoadData)
#Enable Warning BC42016
                    With idx.IndexControl
                        .Keep = False
                    End With
                Case trueValue
#Disable Warning BC42016
                    idx = View.ContentContainers.Select(Function(x) CObj(x)).Where(Function(x)
                                                                                        Return TypeOf x Is IndexPage AndAlso Not CType(x, IndexPage).isCustomIndex AndAlso x.Name = vname
                                                                                    End Function).Select(Function(x) x).FirstOrDefault
#Enable Warning BC42016
                    If idx Is Nothing Then
                        Dim CSType As Type = Nothing
                        Dim vname2 As String = String.Format("idx_{0}", Info.TableName)

                        If Indexes.ContainsKey(vname2) Then
                            CSType = Indexes.Item(vname2)
                        End If

                        If CSType IsNot Nothing Then
                            idx = Reflection.Assembly.GetCallingAssembly().CreateInstance(CSType.FullName)
                        Else
                            ' GetCallingAssembly here is the assembly that called FindIndex. The
                            ' constructor receives it together with LoadData.
                            idx = New IndexPage(Reflection.Assembly.GetCallingAssembly(), Manager, Info, Nothing, Nothing, LoadData)
                            ' The index control keeps whatever helper it already has unless an
                            ' attributed helper class is found for its class info.
                            Dim helper As IndexHelper = FindIndexHelper(idx.IndexControl)
                            If Not Object.Equals(helper, Nothing) Then
                                idx.IndexControl.IndexHelper = helper
                            End If
                        End If

                    End If
            End Select

            Return idx
        End Function

        ''' <summary>
        ''' Scans the executing assembly for classes that derive directly from IndexHelper and carry
        ''' oIndexHelperInfos. A class matches when the attribute's Value has the same FullName as
        ''' Index.Infos. The first match that can be instantiated is returned, with Index passed as
        ''' the constructor argument. Subclasses of a subclass of IndexHelper are not considered,
        ''' and the result is Nothing when nothing matches.
        ''' </summary>
        Public Shared Function FindIndexHelper(ByVal Index As oIndex) As IndexHelper

            Dim helper As IndexHelper = Nothing
            Dim htype = Reflection.Assembly.GetExecutingAssembly.GetTypes.AsEnumerable.Where(Function(p) p.IsClass AndAlso p.BaseType.Equals(GetType(IndexHelper)) AndAlso Not Object.Equals(p.GetCustomAttribute(GetType(oIndexHelperInfos), False), Nothing)).Select(Function(p) p)
            For Each atype As Type In htype
                Dim indfo As oIndexHelperInfos = CType(atype.GetCustomAttribute(GetType(oIndexHelperInfos), False), oIndexHelperInfos)
                If indfo.Value.FullName = Index.Infos.FullName Then
                    helper = Reflection.Assembly.GetExecutingAssembly.CreateInstance(atype.FullName, False, Reflection.BindingFlags.CreateInstance, Nothing, {Index}, Nothing, Nothing)
                    If Not helper Is Nothing Then
                        Exit For
                    End If
                End If
            Next

            Return helper

        End Function
        Public Shared Function FindIndexHelper(ByVal info As DevExpress.Xpo.Metadata.XPClassInfo) As Type

            Dim tp As Type = Nothing


            Return tp
        End Function
    End Class
    Public Class SharedContainers
        Private Shared _BranchScreen As BranchesScreen
        ''' <summary>
        ''' Created on first read and cached for the process. The caption comes from the Features
        ''' resources under the current App value, and tiles allow one checked item at a time and
        ''' can be dragged. Unlike the other shared pages, this one is not added to
        ''' View.ContentContainers here.
        ''' </summary>
        Public Shared ReadOnly Property BranchScreen As BranchesScreen
            Get
                If _BranchScreen Is Nothing Then
                    _BranchScreen = New BranchesScreen
                    With _BranchScreen
                        .Caption = Core.Resources.Enumerations.Features.ResourceManager.GetString(App.ToString)
                        .Subtitle = "Επιλογή υποκαταστήματος"


                        .Properties.ShowGroupText = DefaultBoolean.False
                        .Properties.ShowText = DefaultBoolean.False
                        .Properties.ItemCheckMode = DevExpress.XtraEditors.TileItemCheckMode.Single
                        .Properties.AllowDrag = DefaultBoolean.True
                    End With
                End If
                Return _BranchScreen

            End Get
        End Property

        ''' <summary>
        ''' Σύνδεση Χρήστη
        ''' </summary>
        Private Shared _LoginScreen As Page
        ''' <summary>
        ''' The document is created from the control name "uc_Login". The page is registered in
        ''' View.ContentContainers once and returned on later calls.
        ''' </summary>
        Public Shared Function LoginScreen() As Page
            If Object.Equals(_LoginScreen, Nothing) Then
                _LoginScreen = New Page(Manager.Container)
                _LoginScreen.Document = View.AddDocument("", "uc_Login")
                View.ContentContainers.Add(_LoginScreen)

                _LoginScreen.Name = "Login"
                _LoginScreen.Subtitle = "Είσοδος"
            End If
            Return _LoginScreen
        End Function

        ''' <summary>
        ''' Επιλογή Θεμάτων Εφαρμογής Και Χρωμάτων
        ''' </summary>
        Protected Shared _ThemesPage As DevExpress.XtraBars.Docking2010.Views.WindowsUI.PageGroup
        ''' <summary>
        ''' Skins and Colors
        ''' </summary>
        Protected Friend Shared ReadOnly Property ThemesPage As DevExpress.XtraBars.Docking2010.Views.WindowsUI.PageGroup
            Get

                ' Builds one page group with two gallery documents: skins, and palettes for the
                ' current skin. Both allow a single checked item per group. Gallery_ItemClick is
                ' attached only to the skin gallery. The page's ButtonClick handler opens the
                ' color mixer, and the Color Mixer button is the only button added.
                If _ThemesPage Is Nothing Then
                    _ThemesPage = New PageGroup(Manager.Container)
                    Dim skns As New DevExpress.XtraBars.Ribbon.GalleryControl With {.Dock = DockStyle.Fill}
                    With skns
                        .Gallery.ImageSize = New System.Drawing.Size(48, 48)
                        .Gallery.ShowItemText = True
                        .Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleInGroup
                        .Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.None
                    End With

                    AddHandler skns.Gallery.ItemClick, AddressOf Gallery_ItemClick
                    DevExpress.XtraBars.Helpers.SkinHelper.InitSkinGallery(skns, False, True, False)

                    Dim colors As New DevExpress.XtraBars.Ribbon.GalleryControl With {.Dock = DockStyle.Fill}

                    With colors
                        .Gallery.ImageSize = New System.Drawing.Size(48, 48)
                        .Gallery.ShowItemText = True
                        .Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleInGroup
                        .Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.None
                    End With
                    DevExpress.XtraBars.Helpers.SkinHelper.InitSkinPaletteGallery(colors, False, True, False)

                    _ThemesPage.Items.AddRange({View.AddDocument(skns, "Θέματα"), View.AddDocument(colors, "Χρώματα")})

                    _ThemesPage.Buttons.Add(New WindowsUIButton("Color Mixer", Core.Resources.Images.ButtonImages.settings))

                    AddHandler _ThemesPage.ButtonClick, AddressOf ColorMixer_ButtonClick
                    View.ContentContainers.Add(_ThemesPage)
                End If
                Return _ThemesPage
            End Get
        End Property
        ''' <summary>
        ''' Starts the color wheel from the default look-and-feel's current skin mask colors and
        ''' shows it modally, owned by the first open form. At least one form must be open, or
        ''' OpenForms(0) throws.
        ''' </summary>
        Friend Shared Sub ColorMixer_ButtonClick(ByVal sender As Object, ByVal e As ButtonEventArgs)
            Dim mixerForm As New DevExpress.XtraEditors.ColorWheel.ColorWheelForm
            mixerForm.StartPosition = FormStartPosition.CenterParent
            mixerForm.SkinMaskColor = DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinMaskColor
            mixerForm.SkinMaskColor2 = DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinMaskColor2
            mixerForm.ShowDialog(Application.OpenForms(0))
        End Sub

        ''' <summary>
        ''' Version History
        ''' </summary>
        Private Shared _VersionHistory As Page
        ''' <summary>
        ''' Shows the VersionHistory HTML resource in a WebBrowser with its context menu disabled.
        ''' The page is built and registered only once.
        ''' </summary>
        Protected Friend Shared ReadOnly Property VersionHistory() As Page
            Get
                If _VersionHistory Is Nothing Then
                    _VersionHistory = New Page(Manager.Container)
                    With _VersionHistory
                        .Subtitle = "Ιστορικό αλλαγών εφαρμογής"
                        Dim wbv As New WebBrowser With {.IsWebBrowserContextMenuEnabled = False, .DocumentText = Core.Resources.My.Resources.Resources.VersionHistory}
                        _VersionHistory.Document = View.AddDocument(wbv)
                        View.ContentContainers.Add(_VersionHistory)
                    End With
                End If
                Return _VersionHistory
            End Get
        End Property
        Private Shared _CarpetState As Page
        ''' <summary>
        ''' The grid starts empty and is filled only when the refresh button is clicked.
        ''' </summary>
        Protected Friend Shared ReadOnly Property CarpetState() As Page
            Get
                If _CarpetState Is Nothing Then
                    Dim carpets As New GridControl
                    _CarpetState = New Page(Manager.Container)
                    With _CarpetState
                        .Subtitle = "Κατάσταση ειδών"

                        _CarpetState.Document = View.AddDocument(carpets)
                        Dim sync As New WindowsUIButton() With {.Caption = "Ανανέωση"}

                        ' Each click builds a new XPView over Carpet on a new unit of work and
                        ' replaces the grid's DataSource. The view has the columns OID, category
                        ' description, length, width and shelf code, so the grid shows current
                        ' data after every click.
                        AddHandler sync.Click, Sub(sender As Object, e As EventArgs)
                                                   Dim v As New XPView(NortaVan.Data.Controler.dbHelper.NewUnitOfWork, GetType(Carpet))
                                                   v.AddProperty("OID", "OID")
                                                   v.AddProperty("Category", "Categorie.DESCRIPTION")
                                                   v.AddProperty("Length", "Length")
                                                   v.AddProperty("Width", "Width")
                                                   v.AddProperty("Shelf", "Shelf.CODE")
                                                   carpets.DataSource = v
                                               End Sub
                        .Buttons.Add(sync)

                        View.ContentContainers.Add(_CarpetState)
                    End With
                End If
                Return _CarpetState
            End Get
        End Property
    End Class
    Public Class Resources

        Public Shared ReadOnly Property ResourceAssembly As Reflection.Assembly
            Get
                Return NortaVan.UI.BaseObjects.UIHelper.Resources
            End Get
        End Property

        ''' <summary>
        ''' Part selects a zero-based segment of a ";"-separated value. For "Open;Close", Part 1
        ''' gives "Close". Part 5 throws inside the Try, so Name itself is returned. A missing key
        ''' with Part -1 returns Nothing, while a missing key with a Part throws on Split and also
        ''' falls back to Name.
        ''' </summary>
        Public Shared Function GetResourceText(ByVal Manager As System.Resources.ResourceManager, ByVal Name As String, Optional ByVal Part As Integer = -1) As String
            Dim txt As String = Name
            Try
                If Part = -1 Then
                    txt = Manager.GetString(Name)
                Else
                    txt = Manager.GetString(Name).Split(";")(Part)
                End If

            Catch ex As Exception
            End Try
            Return txt
        End Function
        ''' <summary>
        ''' Reverse lookup: walks the resource set for the current UI culture, which is loaded if
        ''' needed and falls back to parent cultures. Returns the key of the first entry whose value
        ''' equals Name, or Nothing if no entry does. The scan is linear, and the order among
        ''' duplicate values follows the enumerator.
        ''' </summary>
        Public Shared Function GetResourceKeyFromValue(ByVal Manager As System.Resources.ResourceManager, ByVal Name As String) As String

            Dim val As String = Nothing
            Dim rs As System.Resources.ResourceSet = Manager.GetResourceSet(CultureInfo.CurrentUICulture, True, True)

            Dim res As Collections.IDictionaryEnumerator = rs.GetEnumerator
            Do While res.MoveNext
                Dim line As DictionaryEntry = res.Current
                If line.Value = Name Then
                    val = line.Key

                    Exit Do
                End If
            Loop

            Return val
        End Function
        ''' <summary>
        ''' Returns Nothing when the resource is missing or reading it throws.
        ''' </summary>
        Public Shared Function GetResourceImage(ByVal Manager As System.Resources.ResourceManager, ByVal Name As String) As Image
            Dim img As Image = Nothing
            Try
                img = Manager.GetObject(Name)
            Catch ex As Exception
            End Try
            Return img
        End Function
    End Class
    Public Class Navigation

        Protected Friend Shared Sub view_NavigationBarsButtonClick(ByVal sender As Object, ByVal e As NavigationBarsButtonClickEventArgs)
        End Sub

        ''' <summary>
        ''' Turns map scrolling back on once the navigation bars close over an sg_Routes container.
        ''' It pairs with the showing handler below, which turns scrolling off.
        ''' </summary>
        Private Sub view_NavigationBarsHidden(ByVal sender As Object, ByVal e As EventArgs)
            If TypeOf View.ActiveContentContainer Is sg_Routes Then
                With CType(View.ActiveContentContainer, sg_Routes)
                    .Map.EnableScrolling = True
                End With
            End If
        End Sub

        ''' <summary>
        ''' Turns map scrolling off while the navigation bars open over an sg_Routes container.
        ''' </summary>
        Private Sub view_NavigationBarsShowing(ByVal sender As Object, ByVal e As NavigationBarsCancelEventArgs)
            If TypeOf View.ActiveContentContainer Is sg_Routes Then
                With CType(View.ActiveContentContainer, sg_Routes)
                    .Map.EnableScrolling = False
                End With
            End If

        End Sub
        Private Sub view_NavigationBarsShown(ByVal sender As Object, ByVal e As EventArgs)
        End Sub

        Private Sub view_PopupMenuShowing(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs)

        End Sub
        ''' <summary>
        ''' Removes the Flip and Rotate actions from every SplitGroup; other container types keep
        ''' their default actions.
        ''' </summary>
        Protected Friend Shared Sub view_ContentContainerActionCustomization(sender As Object, e As ContentContainerActionCustomizationEventArgs)
            If TypeOf e.ContentContainer Is SplitGroup Then
                e.Remove(SplitGroupAction.Flip)
                e.Remove(SplitGroupAction.Rotate)
            End If
        End Sub

        ''' <summary>
        ''' Reads the view's non-public instance field navigationBarBootStrapperCore and calls its
        ''' parameterless Show method. This depends on that field existing in View's runtime type,
        ''' since GetField returns Nothing otherwise.
        ''' </summary>
        Public Shared Sub ShowNavigationBar()
            Dim fi As System.Reflection.FieldInfo = View.GetType().GetField("navigationBarBootStrapperCore", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            Dim navbboot2 As Object = fi.GetValue(View)
            Dim mi As System.Reflection.MethodInfo = navbboot2.GetType().GetMethod("Show")

            mi.Invoke(navbboot2, Nothing)
        End Sub

        ''' <summary>
        ''' Mirrors ShowNavigationBar through the same private field, but calls Hide.
        ''' </summary>
        Public Shared Sub HideNavigationBar()
            Dim fi As System.Reflection.FieldInfo = View.GetType().GetField("navigationBarBootStrapperCore", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            Dim navbboot2 As Object = fi.GetValue(View)
            Dim mi As System.Reflection.MethodInfo = navbboot2.GetType().GetMethod("Hide")

            mi.Invoke(navbboot2, Nothing)
        End Sub
    End Class

End Class
