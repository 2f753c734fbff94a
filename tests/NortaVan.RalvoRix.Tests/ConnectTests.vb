' Checks that, with online settings naming a SQL Server database, Helper.Session saves objects
' into a file named after that database, inside the folder given by NORTAVAN_SQLSERVER_FOLDER.
' Helper caches the session in a private static field, so the test clears it through reflection
' and restores it afterwards.
Imports NortaVan.Win.RalvoRix

''' <summary>
''' The connection the connection screen saves: a SQL Server name and database, reached through the
''' XPO stand-in's mapping to a local file.
''' </summary>
Public Class ConnectTests

    <Fact>
    Public Sub Session_OnSqlServer_OpensTheNamedDatabase()
        ' Found by name, so renaming mSession in Helper breaks this test.
        Dim field = GetType(Helper).GetField("mSession", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        Dim kept = field.GetValue(Nothing)
        Dim folder = Path.Combine(Path.GetTempPath(), "NortaVanRalvoRixTests", Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Environment.SetEnvironmentVariable("NORTAVAN_SQLSERVER_FOLDER", folder)
        With NortaVan.Win.RalvoRix.My.MySettings.Default
            .DB_Online = True
            .DB_ServerName = "(local)"
            .DB_Database = "Production"
            .DB_UserName = ""
        End With
        Try
            ' With the cache empty, the next Helper.Session is built from the settings above.
            field.SetValue(Nothing, Nothing)
            Dim session = Helper.Session
            Assert.NotNull(session)
            Dim carpet As New ScannedCarpet(session) With {.OID = 202600100001L}
            carpet.Save()
            Assert.True(IO.File.Exists(Path.Combine(folder, "Production.sqlite")))
            ' A second session on the same data layer finds the row, so it was written to the file
            ' and not only held in memory.
            Assert.NotNull(New DevExpress.Xpo.Session(session.DataLayer).GetObjectByKey(Of ScannedCarpet)(202600100001L))
        Finally
            field.SetValue(Nothing, kept)
            NortaVan.Win.RalvoRix.My.MySettings.Default.DB_Online = False
        End Try
    End Sub
End Class
