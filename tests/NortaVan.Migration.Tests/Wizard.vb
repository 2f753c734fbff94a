Imports System.Configuration
Imports System.Reflection
Imports DevExpress.Xpo.DB
Imports NortaVan.Data.BaseObjects

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The migration wizard as the program makes it, not shown: the connection page filled in with this machine's
''' server and the two databases, the sessions and the table grid read as its Next button builds them, and a
''' table migrated as its tables page does.
''' </summary>
Public Class Wizard
    Implements IDisposable

    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Public ReadOnly Form As frmMain

    ''' <summary>A new folder for the SQL Server databases (their local files) of one test.</summary>
    Public Shared Sub NewServerFolder()
        Dim folder = Path.Combine(Path.GetTempPath(), "NortaVanMigrationTests", Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Environment.SetEnvironmentVariable("NORTAVAN_SQLSERVER_FOLDER", folder)
    End Sub

    ''' <summary>A legacy database on this machine's server, written through its own model (008 or 014).</summary>
    Public Shared Function LegacyDatabase(name As String) As UnitOfWork
        Return New UnitOfWork(XpoDefault.GetDataLayer(MSSqlConnectionProvider.GetConnectionString(Environment.MachineName, name), AutoCreateOption.DatabaseAndSchema))
    End Function

    ''' <summary>The wizard's settings (years, sample customer, clean-before), as the connection page binds them.</summary>
    Public Shared Function Settings() As ApplicationSettingsBase
        Dim settingsType = GetType(frmMain).Assembly.GetType("NortaVan.Win.dbMigration.My.MySettings")
        Return CType(settingsType.GetProperty("Default", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Nothing), ApplicationSettingsBase)
    End Function

    Public Sub New(source As String, target As String)
        Form = New frmMain
        Editor("Cbo_ServerNames").Text = Environment.MachineName
        Editor("Option_Authentication").EditValue = True
        Editor("Cbo_Source").Text = "[" & source & "]"
        Editor("Cbo_Target").Text = "[" & target & "]"
    End Sub

    Private Function Editor(name As String) As DevExpress.XtraEditors.BaseEdit
        Return CType(Member(name), DevExpress.XtraEditors.BaseEdit)
    End Function

    Private Function Member(name As String) As Object
        Return GetType(frmMain).GetProperty(name, Hidden).GetValue(Form)
    End Function

    Public ReadOnly Property Grid As DevExpress.XtraGrid.GridControl
        Get
            Return CType(Member("GridControl"), DevExpress.XtraGrid.GridControl)
        End Get
    End Property

    Public ReadOnly Property Source As oUnitOfWork
        Get
            Return CType(Member("SourceSession"), oUnitOfWork)
        End Get
    End Property

    Public ReadOnly Property Target As oUnitOfWork
        Get
            Return CType(Member("DestinationSession"), oUnitOfWork)
        End Get
    End Property

    ''' <summary>The tables page's rows, one per source table of a group.</summary>
    Public Function Rows() As List(Of dummy)
        If Grid.DataSource Is Nothing Then
            Dim unused = Source
            unused = Target
            GetType(frmMain).GetMethod("InitializeGrid", Hidden).Invoke(Form, Nothing)
        End If
        Return CType(Grid.DataSource, List(Of dummy))
    End Function

    ''' <summary>Migrates one source table as the tables page does with its row marked Import.</summary>
    Public Function Migrate(table As String, Optional cleanBefore As Boolean = False) As dummy
        Dim row = Rows().Single(Function(r) r.ID = table)
        row.Action = SyncAction.Import
        row.CleanBefore = cleanBefore
        CType(Member("GridView"), DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = Rows().IndexOf(row)
        row.Status = SyncStatus.Import
        row.Status = Form.Schema.MigrateTable(row, Source, Target, Grid)
        Return row
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        Dim wizardSettings = Settings()
        wizardSettings("Years") = ""
        wizardSettings("SampleID") = 0
        wizardSettings("CleanBefore") = False
    End Sub

End Class
