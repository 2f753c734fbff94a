' Imports carpet records from a file the user picks and shows them as tiles with counts per state
' and per creation day. Import opens a file dialog and first turns a CSV into an SQLite file when
' needed. It then opens an XPO session on the result and calls LoadData, which wraps every loaded
' carpet in a CheckCarpet, refreshes the state tiles and rebuilds the day tiles. The session, the
' carpet collection and the wrapper list are fields that later refreshes and tile clicks read, so
' an import has to run before Refresh or a tile click has data to work on. Clicking a state or day
' tile gives the matching wrappers to one shared detail page and makes that page the tile's
' activation target.
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.UI.BaseObjects
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors
Imports NortaVan.Data.RalvoRix.Model

Public Class tc_RalvoRix
    Inherits TileContainer


    ''' <summary>Session του RalvoRix</summary>
    ''' <remarks>Το session του XPO για το αρχείο RalvoRix</remarks>
    Private LiteSession As DevExpress.Xpo.Session

    ''' <summary>
    ''' Carpets read through LiteSession. InitDayTiles groups these by creation day, so this
    ''' collection is rebuilt by LoadData whenever the session changes or the user asks for a
    ''' refresh.
    ''' </summary>
    Private iCarpets As DevExpress.Xpo.XPCollection(Of Carpet)
    Private Carpets As DevExpress.Xpo.XPCollection(Of Data.PersistentObjects.Model.Carpet)
    ''' <summary>
    ''' Holds one CheckCarpet wrapper for each carpet in iCarpets and is rebuilt by LoadData. The
    ''' state counts and both tile-click filters read this list, so it has to be rebuilt together
    ''' with iCarpets to keep the two in step.
    ''' </summary>
    Private checked As List(Of CheckCarpet)




    Public Sub New()
        Name = "RalvoRixChooser"
        Subtitle = "Ενημέρωση από αρχείο RalvoRix"
        ' The container adds itself to the view's content containers before its buttons and tiles
        ' are built, so it is registered even while still empty.
        UiHelper.View.ContentContainers.Add(Me)

        Dim Props = Properties
        With Props
            .Padding = New Padding(30)
            .ItemSize = 85
            .IndentBetweenGroups = 20
            .Orientation = Orientation.Horizontal
            .VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top

            .AllowDrag = DevExpress.Utils.DefaultBoolean.False
            .AllowDragTilesBetweenGroups = DevExpress.Utils.DefaultBoolean.False
            .ShowGroupText = DevExpress.Utils.DefaultBoolean.True
            .HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near
            .VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top

        End With

        ' Buttons come first and the fixed state tiles second. Day tiles are added later by
        ' InitDayTiles, once a file has been loaded.
        InitButtons()
        InitBasicTiles()

    End Sub

    ''' <summary>Αρχικοποίηση των κουμπιών:Άνοιγμα|Ανανέωση|Ρυθμίσεις</summary>
    ''' <remarks>Δημιουργία κουμπιών και προσθήκη στο toolbar της σελίδας</remarks>
    Protected Friend Sub InitButtons()
        ' Clearing first lets this method run again without adding duplicate buttons. The Tag
        ' strings set below are what ButtonClick matches on, so a changed tag must be changed in
        ' both places.
        Buttons.Clear()

        Dim btn1 As New WindowsUIButton With {.Caption = Core.Resources.Captions.Buttons.Open, .Image = Core.Resources.Images.ButtonImages.Open, .Tag = "Import"}
        Buttons.Add(btn1)
        Dim btn3 As New WindowsUIButton With {.Caption = Core.Resources.Captions.Buttons.Refresh, .Image = Core.Resources.Images.ButtonImages.Refresh, .Tag = "Refresh"}
        Buttons.Add(btn3)
        Dim btn4 As New WindowsUIButton With {.Caption = Core.Resources.Captions.Buttons.Settings, .Image = Core.Resources.Images.ButtonImages.settings, .Tag = "Settings"}
        Buttons.Add(btn4)

    End Sub

    ''' <summary>Αρχικοποίηση Πλακιδίων</summary>
    ''' <remarks>Αρχικοποίηση πλακιδίων για την εμφάνιση των καταστάσεων</remarks>
    Protected Friend Sub InitBasicTiles()
        ' Builds one tile for each value of the state enumeration, all in the group "Κατάσταση",
        ' with the enum value as the Tag. UpdateStatuses, UpdateInTiles and the click handler find
        ' these tiles by that group name and Tag, so all of them must use the same group text.
        For Each state As Core.General.iCarpetState In [Enum].GetValues(GetType(Core.General.iCarpetState))
            Dim iTile As New Tile()
            Dim iElement1 As New TileItemElement()
            Dim iElement2 As New TileItemElement()
            With iElement1
                .Appearance.Normal.ForeColor = Color.White
                .Appearance.Normal.Font = New Font("Segoe UI Semibold", 10.0F, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                .Appearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.None
                .Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                .Appearance.Normal.Options.UseFont = True

                .Appearance.Hovered.ForeColor = Color.White
                .Appearance.Hovered.Font = New Font("Segoe UI Semibold", 10.0F, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                .Appearance.Hovered.TextOptions.Trimming = DevExpress.Utils.Trimming.None
                .Appearance.Hovered.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                .Appearance.Hovered.Options.UseFont = True

                .Appearance.Selected.Font = New Font("Segoe UI Semibold", 10.0F, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                .Appearance.Selected.TextOptions.Trimming = DevExpress.Utils.Trimming.None
                .Appearance.Selected.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                .Appearance.Selected.Options.UseFont = True

                ' The label is looked up in the resource set by the enum member's name, so each
                ' member of the enumeration needs a resource key with the same name.
                .Text = Core.Resources.Enumerations.iCarpetState.ResourceManager.GetString(state.ToString())
                .TextAlignment = TileItemContentAlignment.MiddleLeft
                .TextLocation = New Point(-4, -8)
            End With

            With iElement2
                .Appearance.Normal.ForeColor = Color.White
                .Appearance.Normal.Font = New Font("Segoe UI Semibold", 26.0F, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                .Appearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.None
                .Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                .Appearance.Normal.Options.UseFont = True

                .Appearance.Hovered.ForeColor = Color.White
                .Appearance.Hovered.Font = New Font("Segoe UI Semibold", 26.0F, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                .Appearance.Hovered.TextOptions.Trimming = DevExpress.Utils.Trimming.None
                .Appearance.Hovered.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                .Appearance.Hovered.Options.UseFont = True

                .Appearance.Selected.Font = New Font("Segoe UI Semibold", 26.0F, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                .Appearance.Selected.TextOptions.Trimming = DevExpress.Utils.Trimming.None
                .Appearance.Selected.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                .Appearance.Selected.Options.UseFont = True

                ' The count element starts at 0 and is the second element added. The refresh code
                ' reads Elements(1) for this reason, so the order of the two Elements.Add calls
                ' must not change.
                .Text = 0
                .TextAlignment = TileItemContentAlignment.MiddleCenter
                .StretchHorizontal = True
            End With
            iTile.Group = "Κατάσταση"
            iTile.Elements.Add(iElement1)
            iTile.Elements.Add(iElement2)
            iTile.Tag = state
            Items.Add(iTile)
        Next
    End Sub

    ''' <summary>Άνοιγμα του αρχείου RalvoRix</summary>
    ''' <remarks>Άνοιγμα αρχείου, δημιουργία session και εισαγωγή δεδομένων, εμφάνιση πλακιδίων </remarks>
    Private Sub OpenRalvoRix()
        Dim ofd As New DevExpress.XtraEditors.XtraOpenFileDialog
        With ofd
            .Title = "Επιλογή αρχείου προέλευσης δεδομένων"
            .Filter = "Αρχεία sqlite (*.db3)|*.db3|Αρχεία Access (*.mdb)|*.mdb|Νεότερα Αρχεία Access (*.accdb)|*.accdb|Αρχεία Excel (*.csv)|*.csv"
            .RestoreDirectory = True
        End With
        Dim ConnStr As String = Nothing
        Dim DbFormat As Core.General.dbFormat
        If ofd.ShowDialog = DialogResult.OK Then
            ' The provider is chosen from the text after the first dot in the chosen path. Only
            ' the four listed extensions continue, and any other text leaves the method with the
            ' current session unchanged.
            Select Case ofd.FileName.Split(".")(1)
                Case "db3"
                    DbFormat = Core.General.dbFormat.Sqlite
                    ConnStr = DevExpress.Xpo.DB.SQLiteConnectionProvider.GetConnectionString(ofd.FileName)

                Case "mdb"
                    DbFormat = Core.General.dbFormat.Access
                    ConnStr = DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionString(ofd.FileName)

                Case "accdb"
                    DbFormat = Core.General.dbFormat.Access
                    ConnStr = DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionStringACE(ofd.FileName)

                Case "csv"
                    ' A CSV is first copied into an SQLite file beside it. A Nothing result means
                    ' the conversion failed, so the import stops here with a message and the
                    ' earlier session is kept.
                    Dim NewFile As String = ExcelToSqlite(ofd.FileName)
                    If Equals(NewFile, Nothing) Then
                        UiHelper.ShowMessageBox("Μετατροπή αρχείου", "Η μετατροπή του αρχείου απέτυχε !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    DbFormat = Core.General.dbFormat.Sqlite
                    ConnStr = DevExpress.Xpo.DB.SQLiteConnectionProvider.GetConnectionString(NewFile)
                Case Else
                    Exit Sub

            End Select
        Else
            ' A cancelled dialog also leaves the current session and tiles unchanged.
            Exit Sub
        End If
        ' The new session replaces any earlier one. DatabaseAndSchema lets XPO create the database
        ' and its tables when they are missing, so an empty SQLite file still opens.
        LiteSession = New DevExpress.Xpo.Session With {.ConnectionString = ConnStr, .AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema}
        LoadData()
    End Sub

    Private Sub LoadData()
        Try
            ' The wait cursor is set on the first open form and reset in Finally, so it goes back
            ' to normal whether loading succeeds or throws.
            Application.OpenForms(0).Cursor = Cursors.WaitCursor
            'init collections
            iCarpets = New DevExpress.Xpo.XPCollection(Of Carpet)(LiteSession)
            ' Refresh reuses the session from the last import, so the carpet collection and this
            ' wrapper list are rebuilt each time from the same file.
            If Not Equals(checked, Nothing) Then checked.Clear()
            checked = (From c As Carpet In iCarpets Select New CheckCarpet(c)).ToList

            ' State counts are taken from checked, so this call has to follow the rebuild of
            ' checked. InitDayTiles then works from iCarpets.
            UpdateStatuses()

            InitDayTiles()

        Catch ex As Exception
            UiHelper.ShowMessageBox("Ανοιγμα αρχείου RalvoRix", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Application.OpenForms(0).Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Writes the number of wrappers in each state into the count element of that state's tile. A
    ''' wait form is shown during the work and closed in Finally if it is still visible.
    ''' </summary>
    Private Sub UpdateStatuses()
        ' Πακετάρισμα και ομαδοποίηση
        Dim has_error As Boolean = True
        ' καθορίζουμε το splash screen που θα εμφανιστεί
        DevExpress.XtraSplashScreen.SplashScreenManager.
             ShowDefaultWaitForm(Application.OpenForms(0),
                                 True,
                                 True,
                                 "Ελεγχος δεδομένων",
                                 "Παρακαλώ περιμένετε...")
        Try
            ' Groups the wrappers by state. For example, three wrappers in state A and one in
            ' state B give the rows (A, 3) and (B, 1), and every other state's tile then shows 0.
            Dim groupedCarpets = (From c In checked
                                  Group By c.State
                                  Into group = Group
                                  Select New With {.State = CType(State, Core.General.iCarpetState), .Count = CInt(group.Count())}).ToList
            ' BeginUpdate batches the tile changes. EndUpdate is called on both the normal and the
            ' exception path so the two calls stay paired.
            Me.BeginUpdate()
            ' Every enum value is visited, not only the states that have carpets, so a state whose
            ' count has dropped to none is reset to 0 instead of keeping an old number.
            For Each st In [Enum].GetValues(GetType(Core.General.iCarpetState))

                Dim itile As Tile = Items.Where(Function(tl) tl.Group = "Κατάσταση" AndAlso tl.Tag = st).FirstOrDefault
                If Not Equals(itile, Nothing) Then
                    Dim _element As TileItemElement = itile.Elements(1)
                    Dim State = (From grCarpet In groupedCarpets Where grCarpet.State = st Select grCarpet).FirstOrDefault
                    Select Case Equals(State, Nothing)
                        Case False
                            _element.Text = State.Count.ToString
                        ' has_error is True at this point, so this case matches when no grouped
                        ' row exists for the state and sets that tile's count back to 0.
                        Case has_error = True
                            _element.Text = 0
                    End Select
                End If
            Next

            Me.EndUpdate()

        Catch ex As Exception
            Me.EndUpdate()
            UiHelper.ShowMessageBox("Ανανέωση πλακιδίων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If DevExpress.XtraSplashScreen.SplashScreenManager.Default IsNot Nothing AndAlso DevExpress.XtraSplashScreen.SplashScreenManager.Default.IsSplashFormVisible Then DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()

        End Try

    End Sub

    ''' <summary>Εισαγωγή δεδομένων και δημιουργία πλακιδίων ημέρας</summary>
    ''' <remarks>Εισαγωγή δεδομένων και Δημιουργία πλακιδίων</remarks>
    Private Sub InitDayTiles()
        'Η ομαδοποίηση δημιουργεί νέο ανώνυμο τύπο που περιέχει τις ζητούμενες ιδιότητες.
        Dim groupedCarpets = (From x As Carpet In iCarpets
                              Group By x.Created.Year,
                                                   x.Created.Month,
                                                   x.Created.Day
                              Into group = Group
                              Select New With {.Day = New Date(Year, Month, Day), .Count = CInt(group.Count())}).ToList


        ' Orders the day groups newest first, so two days D1 earlier than D2 become tiles for D2
        ' and then D1.
        Dim Days = groupedCarpets.OrderByDescending(Function(i) i.Day).ToList
        ' Old day tiles are removed walking backward from the end, so each removal does not shift
        ' the items still to be checked. The state tiles are left in place.
        For cnt As Integer = Count - 1 To 0 Step -1
            If Items(cnt).Group = "Ημέρες" Then Items.Remove(Items(cnt))
        Next

        For Each day In Days

            Dim iTile As New Tile()
            iTile.Properties.ItemSize = TileItemSize.Medium
            Dim iElement1 As TileItemElement = New TileItemElement()
            Dim iElement2 As TileItemElement = New TileItemElement()

            With iElement1
                .Appearance.Normal.ForeColor = Color.White
                .Appearance.Normal.Font = New Font("Segoe UI Semibold", 10.0F, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                .Appearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                .Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                .Appearance.Normal.Options.UseFont = True

                .Appearance.Hovered.ForeColor = Color.White
                .Appearance.Hovered.Font = New Font("Segoe UI Semibold", 10.0F, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                .Appearance.Hovered.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                .Appearance.Hovered.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                .Appearance.Hovered.Options.UseFont = True

                .Appearance.Selected.Font = New Font("Segoe UI Semibold", 10.0F, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                .Appearance.Selected.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                .Appearance.Selected.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                .Appearance.Selected.Options.UseFont = True

                ' The date is shown as day/month/two-digit year, but the Tag keeps the full Date.
                ' The click handler matches that Tag against each carpet's Created year, month and
                ' day.
                .Text = day.Day.ToString("dd/MM/yy")
                .TextAlignment = TileItemContentAlignment.TopLeft
                .StretchHorizontal = True
                .Height = 15

                .TextLocation = New Point(-2, -6)
            End With

            With iElement2
                .Appearance.Normal.ForeColor = Color.White
                .Appearance.Normal.Font = New Font("Segoe UI Semibold", 22.0F, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                .Appearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                .Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                .Appearance.Normal.Options.UseFont = True

                .Appearance.Hovered.ForeColor = Color.White
                .Appearance.Hovered.Font = New Font("Segoe UI Semibold", 22.0F, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                .Appearance.Hovered.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                .Appearance.Hovered.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                .Appearance.Hovered.Options.UseFont = True

                .Appearance.Selected.Font = New Font("Segoe UI Semibold", 22.0F, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                .Appearance.Selected.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                .Appearance.Selected.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                .Appearance.Selected.Options.UseFont = True

                ' The large element shows how many carpets were created on that day.
                .Text = day.Count
                .TextAlignment = TileItemContentAlignment.MiddleCenter
                .StretchHorizontal = True
            End With
            iTile.Group = "Ημέρες"
            iTile.Elements.Add(iElement1)
            iTile.Elements.Add(iElement2)
            iTile.Tag = day.Day
            Items.Add(iTile)

        Next

    End Sub

    ''' <summary>
    ''' Buttons are told apart by their Tag string. Import opens a new file, while Refresh reloads
    ''' from the session that is already open.
    ''' </summary>
    Private Sub tc_RalvoRix_ButtonClick(sender As Object, e As ButtonEventArgs) Handles Me.ButtonClick
        Select Case CType(e.Button, WindowsUIButton).Tag
            Case "Import"
                OpenRalvoRix()
            Case "Update"
            Case "Refresh"
                LoadData()

        End Select

    End Sub

    ''' <summary>
    ''' Handles tile clicks. A single detail page registered under the key "RalvoRix" is reused; the
    ''' first time it is created, added to the view and given this container as its parent.
    ''' </summary>
    Private Sub tc_RalvoRix_Click(sender As Object, e As TileClickEventArgs) Handles Me.Click

        Dim pg As pg_RalvoRix = CType(UiHelper.View.ContentContainers("RalvoRix"), pg_RalvoRix)
        If Equals(UiHelper.View.ContentContainers("RalvoRix"), Nothing) Then
            pg = New pg_RalvoRix
            UiHelper.View.ContentContainers.Add(pg)
            pg.Parent = Me
        End If
        ' The kind of tile is told by the type of its Tag: a Date for day tiles and the state enum
        ' for state tiles. In both cases the filtered wrappers go to the page, and the page
        ' becomes the tile's activation target.
        Select Case True
            Case TypeOf e.Tile.Tag Is Date
                Dim dt = CDate(e.Tile.Tag)
                ' Matches on year, month and day only, so the time of day is ignored, the same way
                ' InitDayTiles groups carpets.
                Dim cstate = (From c As CheckCarpet In checked Where c.PlcCarpet.Created.Year = dt.Year AndAlso c.PlcCarpet.Created.Month = dt.Month AndAlso c.PlcCarpet.Created.Day = dt.Day Select c).ToList
                pg.Assign(cstate)
                CType(e.Tile, Tile).ActivationTarget = pg
            Case TypeOf e.Tile.Tag Is Core.General.iCarpetState
                Dim _state As Core.General.iCarpetState = e.Tile.Tag
                Dim cstate = (From carp In checked Where carp.State = _state Select carp).ToList
                pg.Assign(cstate)
                CType(e.Tile, Tile).ActivationTarget = pg
        End Select
    End Sub

    ''' <summary>
    ''' Builds a numeric key from the year text, then the collaborator padded to 3 digits, then the
    ''' code padded to 5. For example ("2023", "7", "123") gives the text "202300700123", which
    ''' becomes 202300700123.
    ''' </summary>
    Private Function FixID(Year As String, Collaborator As String, Code As String) As Long
        Dim ID As Long = 0
        ID = String.Format("{0}{1}{2}", Year, Collaborator.PadLeft(3, "0"), Code.PadLeft(5, "0"))
        Return ID
    End Function

    ''' <summary>
    ''' Brings keys of several lengths into the same 12-digit form. For example, "2312345" (7 chars)
    ''' becomes 2023, "000", "12345", and "231512345" (9 chars) becomes 2023, "015", "12345". Up to
    ''' 5 chars uses the current year plus "000", 12 chars are kept as they are, and any other
    ''' length returns 0.
    ''' </summary>
    Private Function FixID(id As String) As Long
        Dim result As Long = 0
        Dim newid As String = ""
        Select Case id.Length
            Case <= 5
                newid = String.Format("{0}{1}{2}", Date.Today.Year.ToString, "000", id.PadLeft(5, "0"))
                result = Convert.ToInt64(newid)
            Case 7
                newid = String.Format("{0}{1}{2}", (CInt(id.Substring(0, 2)) + 2000).ToString, "000", id.Substring(2, 5).PadLeft(5, "0"))
                result = Convert.ToInt64(newid)
            Case 9
                newid = String.Format("{0}{1}{2}", (CInt(id.Substring(0, 2)) + 2000).ToString, id.Substring(2, 2).PadLeft(3, "0"), id.Substring(4, 5))
                result = Convert.ToInt64(newid)
            Case 12
                newid = id
                result = Convert.ToInt64(newid)
            Case Else
                result = 0
        End Select
        Return result
    End Function

    ''' <summary>
    ''' Copies the CSV rows into an SQLite file with the same name in the same folder, so "data.csv"
    ''' becomes "data.db3", and returns that path. If an exception escapes the row loop, the
    ''' function ends after the message without a Return and gives Nothing.
    ''' </summary>
    Private Function ExcelToSqlite(FileName As String) As String
        Dim _tmpFile As String = Nothing
        Dim _session As DevExpress.Xpo.Session = Nothing
        Dim f As New IO.FileInfo(FileName)
        Dim sqliteFile As String = String.Format("{0}\{1}.db3", f.Directory.ToString, f.Name.Replace(".csv", ""))
        Try

            Dim ConnStr As String = DevExpress.Xpo.DB.SQLiteConnectionProvider.GetConnectionString(sqliteFile)
            _session = New DevExpress.Xpo.Session With {.ConnectionString = ConnStr, .AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema}

            ' The file is read comma-delimited. Its first row is taken as the header, and columns
            ' are found by name, so their order may change but the names must match exactly. A
            ' missing name gives index -1.
            Dim MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(FileName)
            MyReader.Delimiters = New String() {","}
            MyReader.TextFieldType = FileIO.FieldType.Delimited
            Dim RalvoRixCarpets As New DevExpress.Xpo.XPCollection(Of Carpet)(_session)
            Dim header As String() = MyReader.ReadFields
            Dim XaliIndex = (From c In header.ToList Select c).ToList.IndexOf("XALI_32bit")
            Dim PelatisIndex = (From c In header.ToList Select c).ToList.IndexOf("pelatis")
            Dim R21Index = (From c In header.ToList Select c).ToList.IndexOf("R21")
            Dim linenumber As Integer = 0
            Do While Not MyReader.EndOfData
                Dim currentField As String()
                currentField = MyReader.ReadFields
                ' Any error in one row, such as an unreadable date, a missing column or a value
                ' the Carpet properties cannot take, drops that row and the loop goes on.
                Try
                    linenumber += 1
                    ' A row whose field count differs from the header's is reported by its number
                    ' and skipped. linenumber counts data rows only, not the header.
                    If Not header.Count = currentField.Count Then
                        UiHelper.ShowMessageBox("Μετατροπή αρχείου", String.Format("Λανθασμένος αριθμός πεδίων στην γραμμή {0}", linenumber), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Continue Do
                    End If
                    Dim current_xali = currentField(XaliIndex)
                    Dim currentPelatis = currentField(PelatisIndex)
                    ' The key is built from the R21, pelatis and XALI_32bit columns through the
                    ' three-argument FixID.
                    Dim currID As Long = FixID(currentField(R21Index), currentField(PelatisIndex), currentField(XaliIndex))

                    Dim tmpID As Long
                    If Long.TryParse(currID, tmpID) Then
                        ' Looks for a carpet that already has this key, so importing the same file
                        ' again updates records instead of adding them twice.
                        Dim crp As Carpet = _session.GetObjectByKey(GetType(Carpet), tmpID)
                        Dim ddd As DateTime
                        ' The timestamp is the date in column 0 plus the hour, minute and second
                        ' of column 1. For example, date D with time 14:05:09 gives D at 14:05:09.
                        Dim tdt = CDate(currentField(0))
                        tdt = tdt.AddHours(CDate(currentField(1)).Hour)
                        tdt = tdt.AddMinutes(CDate(currentField(1)).Minute)
                        ddd = tdt.AddSeconds(CDate(currentField(1)).Second)

                        ' For a new key, the carpet is created with its key and timestamp, filled
                        ' from the named columns and saved.
                        If Equals(crp, Nothing) Then

                            crp = New Carpet(_session, tmpID, ddd)
                            With crp
                                .Length = currentField(header.ToList.IndexOf("mhkos"))
                                .Width = currentField(header.ToList.IndexOf("platos"))
                                .Categorie = currentField(header.ToList.IndexOf("eidos"))
                                .ArithmosLeke = currentField(header.ToList.IndexOf("fores_paushs"))
                                .Customer = currentField(header.ToList.IndexOf("pelatis"))
                                .EidosKrosi = currentField(header.ToList.IndexOf("eidos_krosia"))
                                .EidosReli = currentField(header.ToList.IndexOf("eidos_relia"))
                                .MetraKrosi = currentField(header.ToList.IndexOf("metra_krosia"))
                                .MetraReli = currentField(header.ToList.IndexOf("metra_relia"))
                                .Remark = currentField(header.ToList.IndexOf("sxolio"))
                                .SecEpexergasias = currentField(header.ToList.IndexOf("xronos_skopismatos"))
                                .SecFast = currentField(header.ToList.IndexOf("grhgorh_taxythta"))
                                .SecLeke = currentField(header.ToList.IndexOf("xronos_paushs"))
                                .SecNaylon = currentField(header.ToList.IndexOf("xronos_naylon"))
                                .SecXaliou = currentField(header.ToList.IndexOf("xronos_synolo"))
                                .User = currentField(header.ToList.IndexOf("xeirist"))

                            End With
                            RalvoRixCarpets.Add(crp)
                            crp.Save()
                        Else
                            ' An existing carpet is rewritten only when its Created differs from
                            ' this row's timestamp. A row with the same timestamp leaves it
                            ' unchanged.
                            If Not crp.Created = ddd Then
                                With crp
                                    .Length = currentField(header.ToList.IndexOf("mhkos"))
                                    .Width = currentField(header.ToList.IndexOf("platos"))
                                    .Categorie = currentField(header.ToList.IndexOf("eidos"))
                                    .ArithmosLeke = currentField(header.ToList.IndexOf("fores_paushs"))
                                    .Customer = currentField(header.ToList.IndexOf("pelatis"))
                                    .EidosKrosi = currentField(header.ToList.IndexOf("eidos_krosia"))
                                    .EidosReli = currentField(header.ToList.IndexOf("eidos_relia"))
                                    .MetraKrosi = currentField(header.ToList.IndexOf("metra_krosia"))
                                    .MetraReli = currentField(header.ToList.IndexOf("metra_relia"))
                                    .Remark = currentField(header.ToList.IndexOf("sxolio"))
                                    .SecEpexergasias = currentField(header.ToList.IndexOf("xronos_skopismatos"))
                                    .SecFast = currentField(header.ToList.IndexOf("grhgorh_taxythta"))
                                    .SecLeke = currentField(header.ToList.IndexOf("xronos_paushs"))
                                    .SecNaylon = currentField(header.ToList.IndexOf("xronos_naylon"))
                                    .SecXaliou = currentField(header.ToList.IndexOf("xronos_synolo"))
                                    .User = currentField(header.ToList.IndexOf("xeirist"))
                                    .Created = ddd
                                End With
                                crp.Save()
                            End If
                        End If
                    End If
                Catch ex As Exception
                End Try

            Loop
            'Return the file
            Return sqliteFile
        Catch ex As Exception
            UiHelper.ShowMessageBox("Μετατροπή αρχείου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The session is disconnected on every path, so it holds no connection to the file
            ' that OpenRalvoRix opens next.
            If Not Equals(_session, Nothing) Then _session.Disconnect()
            f = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Runs UpdateInTiles on a pool thread and then UpdateInTilesFinished, which rebuilds the day
    ''' tiles and closes the wait form.
    ''' </summary>
    Private Async Sub UpdateBasics()
        Await Task.Run(AddressOf UpdateInTiles).ContinueWith(AddressOf UpdateInTilesFinished)
    End Sub

    ''' <summary>
    ''' Works like UpdateStatuses but writes only the states that have grouped rows, so tiles for
    ''' states with no carpets keep their previous text. Returns False if an exception stops the
    ''' update.
    ''' </summary>
    Private Function UpdateInTiles() As Boolean

        ' καθορίζουμε το splash screen που θα εμφανιστεί
        DevExpress.XtraSplashScreen.SplashScreenManager.
             ShowDefaultWaitForm(Application.OpenForms(0),
                                 True,
                                 True,
                                 "Ελεγχος δεδομένων",
                                 "Παρακαλώ περιμένετε...")
        Try
            Dim groupedCarpets = (From c In checked
                                  Group By c.State
                                  Into group = Group
                                  Select New With {.State = CType(State, Core.General.iCarpetState), .Count = CInt(group.Count())}).ToList
            Me.BeginUpdate()
            For Each State In groupedCarpets
                Dim itile As Tile = Items.Where(Function(tl) tl.Group = "Κατάσταση" AndAlso tl.Tag = State.State).FirstOrDefault
                If Not Equals(itile, Nothing) Then
                    Dim _element As TileItemElement = itile.Elements(1)
                    Try
                        _element.Text = State.Count.ToString
                    Catch ex As Exception
                        ' If setting the count fails, the tile shows "#" and the loop moves on to
                        ' the next state.
                        _element.Text = "#"
                    End Try
                End If
            Next

            Me.EndUpdate()

        Catch ex As Exception
            Me.EndUpdate()
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' The faulted and completed paths both rebuild the day tiles and close the wait form if it is
    ''' still visible. Faulted is checked first because a faulted task also reports IsCompleted, and
    ''' only that branch returns False.
    ''' </summary>
    Private Function UpdateInTilesFinished(t As Task) As Boolean
        If t.IsFaulted Then
            InitDayTiles()

            If DevExpress.XtraSplashScreen.SplashScreenManager.Default IsNot Nothing AndAlso DevExpress.XtraSplashScreen.SplashScreenManager.Default.IsSplashFormVisible Then DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
            Return False
        End If
        If t.IsCompleted Then
            InitDayTiles()

            If DevExpress.XtraSplashScreen.SplashScreenManager.Default IsNot Nothing AndAlso DevExpress.XtraSplashScreen.SplashScreenManager.Default.IsSplashFormVisible Then DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
            Return True
        End If
        If DevExpress.XtraSplashScreen.SplashScreenManager.Default IsNot Nothing AndAlso DevExpress.XtraSplashScreen.SplashScreenManager.Default.IsSplashFormVisible Then DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
        Return True

    End Function


End Class
