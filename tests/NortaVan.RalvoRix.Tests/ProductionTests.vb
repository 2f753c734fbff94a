' Calls FrmMain's private timer handler directly against a PLC server object opened on an empty
' project, then checks what one tick stores in the local SQLite database, writes back to the
' station registers and prints. Load writes a carpet's registers and raises busy, Tick invokes
' Timer_Tick by reflection, and Stored reads a carpet back from the database. Settings are global
' and the database folder is shared by all tests, so each test uses its own carpet code and
' collaborator, and parallel runs are disabled.
Imports NortaVan.Win.RalvoRix

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The production line as FrmMain polls it: a carpet waiting in the PLC stand-in's registers, one
''' timer tick, and what the tick leaves in the local SQLite database, the registers and the label
''' printer. The form is made but never shown.
''' </summary>
Public Class ProductionTests
    Implements IDisposable

    ''' <summary>
    ''' Every register the tests write or read lives under this station group; Channels is set to
    ''' "1" only.
    ''' </summary>
    Private Const Station As String = "Channel1.Station0.Group0"
    ' Shared by all tests, as Helper keeps one session for the program's life.
    Private Shared ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "NortaVanRalvoRixTests", Guid.NewGuid.ToString("N"))
    ''' <summary>
    ''' Per instance, so the single label file a test expects is the one its own tick printed.
    ''' </summary>
    Private ReadOnly Printed As String = Path.Combine(Folder, "Printed" & Guid.NewGuid.ToString("N"))
    Private ReadOnly Form As FrmMain
    Private ReadOnly Plc As New FaconSvr.FaconServer

    Public Sub New()
        Directory.CreateDirectory(Folder)
        Dim project = Path.Combine(Folder, "Line.fcs")
        ' An empty project with no saved registers file beside it means every test starts from the
        ' registers it writes itself.
        IO.File.WriteAllText(project, "")
        IO.File.Delete(project & ".registers")
        Environment.SetEnvironmentVariable("NORTAVAN_PRINT_FOLDER", Printed)
        With NortaVan.Win.RalvoRix.My.MySettings.Default
            .DB_Online = False
            .DB_Local = Path.Combine(Folder, "Carpets.db")
            .FaconFile = project
            .Channels = "1"
            ' Reset here on every construction, because the label test turns it on.
            .AutoLabel = False
            .Label = Path.Combine(Path.GetDirectoryName(GetType(FrmMain).Assembly.Location), "Label.repx")
            .Printer = "Label printer 1"
        End With
        Form = New FrmMain()
        Form.Connect()
        Plc.openproject(project)
        Plc.connect()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The timer is stopped first, so it does not fire against the form being disposed.
        Form.RefreshTimer.Stop()
        Form.Dispose()
    End Sub

    ''' <summary>Puts a carpet on the station as the sorter does and raises busy.</summary>
    Private Sub Load(code As Integer, collaborator As Short, Optional width As Short = 200)
        ' DR11 holds the carpet code, R21 the year, R7 the collaborator, and R1 and R2 the size,
        ' read back as Length and Width; R4 carries 111, the PLC code the label test's category
        ' uses. M1021 (done) is cleared before M1020 (busy) is raised.
        For Each r In {("DR11", code), ("R21", 2026), ("R7", CInt(collaborator)), ("R1", CInt(width)), ("R2", 300), ("R4", 111), ("R5", 3), ("R6", 4), ("R9", 2), ("M1021", 0), ("M1020", 1)}
            Plc.setitem(Station, r.Item1, r.Item2)
        Next
    End Sub

    Private Sub Tick()
        ' Reflection runs the real handler without the timer; renaming Timer_Tick breaks every
        ' test here.
        GetType(FrmMain).GetMethod("Timer_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Form, {Form.RefreshTimer, EventArgs.Empty})
    End Sub

    Private Function Stored(key As Long) As ScannedCarpet
        ' The True argument reads from the database rather than the session's cached object.
        Return Helper.Session.GetObjectByKey(Of ScannedCarpet)(key, True)
    End Function

    <Fact>
    Public Sub Tick_StoresTheWaitingCarpet_AndHandsItBack()
        Load(12345, 7)
        Tick()
        ' The key joins year 2026, collaborator 7 as three digits and the code as five: 2026 & 007
        ' & 12345 = 202600712345.
        Dim carpet = Stored(202600712345L)
        Assert.NotNull(carpet)
        ' The default width of 200 goes to R1 and comes back as Length; R2's 300 comes back as
        ' Width.
        Assert.Equal(200D, CDec(carpet.Length))
        Assert.Equal(300D, CDec(carpet.Width))
        Assert.Equal("7", carpet.UltraCustomer)
        Assert.Equal(NortaVan.Core.General.InputMethod.PLC, carpet.InputMethod)
        Assert.Equal(1, CInt(carpet.Channel))
        ' Handshake: done (M1021) and no longer busy (M1020).
        Assert.Equal(1, Plc.getitem(Station, "M1021"))
        Assert.Equal(0, Plc.getitem(Station, "M1020"))
        Assert.Contains(carpet, Helper.Carpets.Cast(Of ScannedCarpet))
    End Sub

    <Fact>
    Public Sub Tick_UpdatesACarpetReadAgain()
        Load(12346, 7)
        Tick()
        ' The same code and collaborator give the same key, so the second tick overwrites Length
        ' instead of adding a row.
        Load(12346, 7, width:=250)
        Tick()
        Assert.Equal(250D, CDec(Stored(202600712346L).Length))
        Assert.Equal(0, Plc.getitem(Station, "M1020"))
    End Sub

    <Fact>
    Public Sub Tick_StoresNoCarpetWithCodeZero_AndKeepsTheStationBusy()
        ' Code 0 is not stored, and the handshake is left as Load set it, with done clear and busy
        ' still raised.
        Load(0, 8)
        Tick()
        Assert.Null(Stored(202600800000L))
        Assert.Equal(0, Plc.getitem(Station, "M1021"))
        Assert.Equal(1, Plc.getitem(Station, "M1020"))
    End Sub

    <Fact>
    Public Sub Tick_PrintsThePackingLabel_WhenCollaboratorAndCategoryAskForIt()
        Dim session = Helper.Session
        Dim collaborator As New Collaborator(session) With {.CODE = "009", .DESCRIPTION = "Partner", .PrintPackingLabel = True}
        collaborator.Save()
        ' Added only if no category has PLC code 111, the value Load writes to R4.
        If Not session.Query(Of Categorie).Any(Function(c) c.PLC_CODE = 111) Then
            Dim category As New Categorie(session) With {.CODE = "111", .DESCRIPTION = "Rug", .PLC_CODE = 111, .PrintPackingLabel = True}
            category.Save()
        End If
        ' The collaborator and the category both ask for the label, and AutoLabel must also be on.
        NortaVan.Win.RalvoRix.My.MySettings.Default.AutoLabel = True
        Load(4321, 9)
        Tick()
        ' Single also proves that the tick printed exactly one file into this instance's folder.
        Dim label = Directory.GetFiles(Printed).Single()
        Assert.StartsWith("Label printer 1-", Path.GetFileName(label))
        Dim text = IO.File.ReadAllText(label)
        ' The label carries the carpet key, the collaborator's description, and the size as Length
        ' x Width.
        Assert.Contains("202600904321", text)
        Assert.Contains("Partner", text)
        Assert.Contains("200 x 300", text)
    End Sub
End Class
