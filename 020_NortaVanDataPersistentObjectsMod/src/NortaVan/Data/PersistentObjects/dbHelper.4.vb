Imports NortaVan.Data.PersistentObjects.Model
Imports System.Data.SqlClient
Imports NortaVan.Data.BaseObjects.Model
Imports DevExpress.Xpo
Imports NortaVan.Data.PersistentObjects.dbHelper.Defaults
Imports NortaVan.Data.PersistentObjects.dbHelper.Security
Imports NortaVan.Data.PersistentObjects.dbHelper.Utility
Imports System.Data
Imports NortaVan.Core.General

Namespace Global.NortaVan.Data.PersistentObjects
Partial Public Class dbHelper

    ''' <summary>
    ''' Generic sample-data generator. Used to pre-fill empty databases.
    ''' </summary>
    Partial Public Class Defaults

        ''' <summary>
        ''' Selects whether <see cref="GeneratePassword">passwords</see> must contain numbers,
        ''' uppercase letters, lowercase letters or any combination of the three.
        ''' </summary>
        <Flags()>
        Private Enum PasswordParts
            Upper = 1
            Lower = 2
            Numerals = 4
            All = Upper Or Lower Or Numerals
        End Enum

        ''' <summary>
        ''' Shuffles a list in place
        ''' </summary>
        ''' <typeparam name="T">Can shuffle any list with this</typeparam>
        ''' <param name="items">Source of items that will be shuffled by reference</param>
        ''' <param name="rnd">Random number generator.</param>
        Private Shared Sub Shuffle(Of T)(items As List(Of T), rnd As Random)
            For i As Integer = items.Count - 1 To 0 Step -1
                'Random 0 to i - We start at the END and work back to the front
                Dim r As Integer = rnd.Next(i + 1)

                Dim temp As T = items(i)
                items(i) = items(r)
                items(r) = temp
            Next
        End Sub

        ''' <summary>
        ''' Generates random passwords containing letters and/or numbers
        ''' </summary>
        ''' <param name="length">Minimum 6, maximum 20 characters.</param>
        ''' <param name="pwparts">Selects <see cref="PasswordParts">characters</see> to use when generating the password.</param>
        Private Shared Function GeneratePassword(length As Integer, Optional pwparts As PasswordParts = PasswordParts.All) As String
            'Local vars
            Dim Valid As String = ""
            Dim newPW As New List(Of String)

            If length < 6 Then length = 6
            If length > 20 Then length = 20

            If pwparts.HasFlag(PasswordParts.Lower) Then
                newPW.Add(Lower(SecureNext(Lower.Length)))
                Valid += Lower
            End If

            If pwparts.HasFlag(PasswordParts.Upper) Then
                newPW.Add(Upper(SecureNext(Upper.Length)))
                Valid += Upper
            End If

            If pwparts.HasFlag(PasswordParts.Numerals) Then
                newPW.Add(Numerals(SecureNext(Numerals.Length)))
                Valid += Numerals
            End If

            'Pick up the rest of the password by random characters from all valid characters
            For Ln As Integer = newPW.Count To length - 1
                newPW.Add(Valid(SecureNext(Valid.Length)))
            Next

            ' Shuffling moves the one guaranteed character of each selected class away from the
            ' fixed leading positions. This step uses RNG rather than SecureNext.
            Shuffle(newPW, RNG)

            Return String.Join("", newPW)
        End Function

        ''' <summary>
        ''' Returns a cryptographically strong random number from 0 to maxValue - 1
        ''' </summary>
        Private Shared Function SecureNext(maxValue As Integer) As Integer
            Dim bytes(3) As Byte
            Using generator = System.Security.Cryptography.RandomNumberGenerator.Create()
                generator.GetBytes(bytes)
            End Using
            ' The result always lies from 0 to maxValue - 1. A maxValue of zero makes Mod divide
            ' by zero and throw, which happens in GeneratePassword when pwparts selects no
            ' characters.
            Return CInt(BitConverter.ToUInt32(bytes, 0) Mod CUInt(maxValue))
        End Function


        Private Shared Function IntToGuid(id As Short) As Guid
            Dim gid As Guid
            ' The id is written as eight decimal digits, but Guid reads that field as hex, so 42
            ' gives 00000042-..., whose first field has the value 0x42 (66). A negative id gives
            ' "-00000042", which fails to parse and leaves gid as Guid.Empty.
            Guid.TryParse($"{id:D8}-0000-0000-0000-000000000000", gid)
            Return gid
        End Function

        ''' <summary>
        ''' Add basic records to an empty default object database
        ''' </summary>
        Protected Friend Shared Sub AddInitialRecords()
            Using uow = Session.BeginNestedUnitOfWork()
                ' Guid.Empty is the OID that AllowDelete treats as the "NULL" record.
                Dim dummy As New AppType(uow) With {.OID = Guid.Empty}
            End Using
        End Sub
    End Class

    Partial Public Class Tools
        'Ascii code of zero char
        Const kOrdZero As Integer = 48

        Partial Public Class dbTools
            ''' <summary>
            ''' Updates the database schema to match the Persistent object definition
            ''' </summary>
            ''' <remarks>
            ''' This method doesn't destroy or alters any existing records in the database.  Like magic.
            ''' </remarks>
            Public Shared Sub UpdateSessionSchema()
                'All classes from this library must live inside this namespace
                Const NortaVanNamespace As String = "DX"

                'These classes (and all their derivatives) will be excluded from DB schema creation/updates
                Dim ExcludeTypes As String() = {"Auxiliary", "GuidBase", "IntBase", "XPBaseObject", "XPLiteObject", "XPCustomObject"}


                ' Outside any UOW!
                Dim TypesList As List(Of Type) = (From p In Reflection.Assembly.GetExecutingAssembly.GetTypes
                                                  Where p.Namespace = NortaVanNamespace AndAlso
                               Not p.IsAbstract AndAlso
                               Not (ExcludeTypes.Contains(p.Name))
                                                  Select p).ToList


                ' Types are picked by exact namespace "DX" and by simple name; a subclass of an
                ' excluded type that has its own name is not filtered by this list.
                For Each t As Type In TypesList
                    Try
                        ' A failure on one type is swallowed so the remaining types still get
                        ' their schema updated; nothing reports which type failed.
                        Session.UpdateSchema(t)
                    Catch ex As Exception
                    End Try
                Next
            End Sub

            ''' <summary>
            ''' Backs up the current SQL Server database to a .bak file.
            ''' </summary>
            ''' <param name="File">Folder where the backup file is written; the server's backup directory when Nothing.</param>
            ''' <returns>True on success, otherwise the exception that occurred.</returns>
            Public Shared Function Backup(File As String, Progress As DevExpress.XtraEditors.ProgressBarControl, Optional Compress As Boolean = False) As Object
                Dim rslt As Object = False

                ' ProgressBar is shared, so only one backup may run at a time, and
                ' ProgressEventHandler needs it set while SqlBackup runs.
                ProgressBar = Progress

                ' Only SQL Server is handled; any other format returns False without contacting a
                ' server.
                Select Case dbFormat
                    Case dbFormat.Unknown

                    Case dbFormat.SQLServer
                        Try
                            ' Ticks make each file name unique per call.
                            Dim bckupName As String = $"{CurrentProfile.Database}_{DateTime.Now.Ticks.ToString}"

                            Dim mssqlBack As New Microsoft.SqlServer.Management.Smo.Backup
                            Dim srvConn As Microsoft.SqlServer.Management.Common.ServerConnection = Nothing

                            ' A profile with no user name connects with Windows authentication.
                            If Not Equals(CurrentProfile.UserName, Nothing) Then
                                srvConn = New Microsoft.SqlServer.Management.Common.ServerConnection(CurrentProfile.ServerName, CurrentProfile.UserName, CurrentProfile.Password)
                            Else
                                srvConn = New Microsoft.SqlServer.Management.Common.ServerConnection(CurrentProfile.ServerName)
                            End If

                            Dim srv As New Microsoft.SqlServer.Management.Smo.Server(srvConn)

                            Dim bckFile As String

                            If Equals(File, Nothing) Then
                                bckFile = $"{srv.BackupDirectory}\{bckupName}.bak"
                            Else
                                bckFile = $"{File}\{bckupName}.bak"
                            End If

                            With mssqlBack
                                .Devices.AddDevice(bckFile, Microsoft.SqlServer.Management.Smo.DeviceType.File)
                                .Database = CurrentProfile.Database
                                .Action = Microsoft.SqlServer.Management.Smo.BackupActionType.Database
                                ' Initialize overwrites any backup sets already in the target
                                ' file.
                                .Initialize = True
                                .PercentCompleteNotification = 1

                                If Compress Then
                                    .CompressionOption = Microsoft.SqlServer.Management.Smo.BackupCompressionOptions.On
                                Else
                                    .CompressionOption = Microsoft.SqlServer.Management.Smo.BackupCompressionOptions.Off
                                End If
                            End With

                            AddHandler mssqlBack.PercentComplete, AddressOf ProgressEventHandler

                            mssqlBack.SqlBackup(srv)

                            rslt = True
                        Catch ex As Exception
                            ' Callers get True on success or the exception itself, so the result
                            ' must be tested by type rather than used as a Boolean.
                            rslt = ex


                        Finally
                            ProgressBar = Nothing
                        End Try
                End Select

                Return rslt
            End Function


            Public Shared Function dbBackup(File As String, Progress As DevExpress.XtraEditors.ProgressBarControl) As Object
                ProgressBar = Progress

                'Local vars
                Dim rslt As Object = False
                ' File names have minute resolution; two backups in the same minute target the
                ' same file, and with Initialize left at its default the second set is appended to
                ' it.
                Dim fileName As String = $"{File}\{CurrentProfile.Database}_{Date.Now:yyyyMMdd_HHmm}.bak"


                Try
                    Dim server As Microsoft.SqlServer.Management.Common.ServerConnection = Nothing

                    ' True means Windows authentication; False uses the profile's user name and
                    ' password.
                    Select Case CurrentProfile.Security
                        Case False
                            server = New Microsoft.SqlServer.Management.Common.ServerConnection(CurrentProfile.ServerName, CurrentProfile.UserName, CurrentProfile.Password)
                        Case True
                            server = New Microsoft.SqlServer.Management.Common.ServerConnection(CurrentProfile.ServerName)
                    End Select

                    'Create the server object and get the name of the profile database as the database for the backup
                    Dim srvr As Microsoft.SqlServer.Management.Smo.Server = New Microsoft.SqlServer.Management.Smo.Server(server)
                    ' If no database has this name, db is Nothing, the next access throws, and the
                    ' exception becomes the result.
                    Dim dbname As String = CurrentProfile.Database

                    'Get the database object from the instance using the database name
                    Dim db As Microsoft.SqlServer.Management.Smo.Database = srvr.Databases(dbname)

                    'Save the current recovery model in a variable
                    Dim recmod As Integer = db.DatabaseOptions.RecoveryModel

                    'Get the backup object params
                    Dim bck As New Microsoft.SqlServer.Management.Smo.Backup With {
                    .Action = Microsoft.SqlServer.Management.Smo.BackupActionType.Database,
                    .BackupSetDescription = $"Full backup of {dbname}",
                    .BackupSetName = $"{dbname} Backup",
                    .Database = dbname
                }

                    'Clean Destination Path
                    Dim DevItm As New Microsoft.SqlServer.Management.Smo.BackupDeviceItem(fileName, Microsoft.SqlServer.Management.Smo.DeviceType.File)
                    bck.Devices.Add(DevItm)

                    'Set the Incremental property to False to specify that this is a full database backup
                    bck.Incremental = False

                    'Set the percent complete notification so that the PercentComplete event is raised every percent
                    bck.PercentCompleteNotification = 1


                    'Specify that the log must be truncated after the backup is complete.
                    bck.LogTruncation = Microsoft.SqlServer.Management.Smo.BackupTruncateLogType.TruncateOnly

                    'Add an event handler for the PercentComplete event to show progress updates
                    AddHandler bck.PercentComplete, AddressOf ProgressEventHandler

                    'Run SqlBackup to perform the full database backup on the instance of SQL Server
                    bck.SqlBackup(srvr)

                    'Remove the event handler
                    RemoveHandler bck.PercentComplete, AddressOf ProgressEventHandler

                    rslt = True
                Catch ex As Exception
                    rslt = ex
                Finally
                    ProgressBar = Nothing
                End Try
                Return rslt
            End Function

            Private Shared Sub ProgressEventHandler(sender As Object, e As Microsoft.SqlServer.Management.Smo.PercentCompleteEventArgs)
                ' SqlBackup holds the calling thread until it finishes, so Refresh repaints the
                ' bar at once instead of waiting for the message loop.
                ProgressBar.EditValue = e.Percent
                ProgressBar.Refresh()
            End Sub

            Partial Public Class DataMigration

            End Class

        End Class

        ''' <summary>
        ''' Converts a string, possibly containing a numeric ID, into its <see cref="Long"/> value
        ''' </summary>
        ''' <param name="id">Source string to convert.</param>
        ''' <param name="Customer">A three-digit numeric value</param>
        ''' <returns>Returns the converted ID, or zero if the ID cannot be arranged.</returns>
        ''' <remarks>
        ''' The input numeric Id may contain <br/> 
        ''' * a five-digit (or less) Sale ID <br/>
        ''' * a seven-digit Delivery ID YYNNNNN where <br/>
        ''' ** Y is the year (01 for 2001) <br/>
        ''' ** NNNNN is the (at most) five-digit ID
        ''' * a nine-digit Delivery ID like YYNNXXXXX where <br/>
        ''' ** Y is the year (01 for 2001) <br/>
        ''' ** NN is a two-digit customer code <br/>
        ''' ** XXXXX is the (at most) five-digit ID
        ''' * a twelve-digit ID that is already converted
        ''' </remarks>
        Public Shared Function FixID(id As String, Optional Customer As String = "000") As Long
            Dim rslt As Long = 0 'A big, fat zero
            Dim id_s As String = ""

            Try
                If Not Equals(id, Nothing) Then

                    Dim len As Integer = id.Length

                    ' Customer is inserted as given, so it must be exactly three digits to yield
                    ' twelve. Id "123" becomes the current year, Customer and 00123; an empty
                    ' string pads to 00000. Lengths 6, 8, 10, 11 and above 12 give 0.
                    If len <= 5 Then

                        'This is a five-digit sale ID ---> Make sale ID
                        'New: YYYYCCCNNNNN
                        id_s = $"{Date.Today.Year.ToString}{Customer}{id.PadLeft(5, "0"c)}"

                        rslt = Convert.ToInt64(id_s)

                    ElseIf len = 7 Then

                        'This is a seven-digit manual delivery code ---> Make sale ID
                        'New: YYYYCCCNNNNN
                        id_s = $"{(CInt(id.Substring(0, 2)) + 2000).ToString}{Customer}{id.Substring(2, 5).PadLeft(5, "0"c)}"

                        rslt = Convert.ToInt64(id_s)

                    ElseIf len = 9 Then

                        'This is a nine-digit code
                        'It implies an old collaborator with a two-digit code

                        'Old: YYXXNNNNN
                        'New: YYYYCCCNNNNN
                        '
                        'YY   : 00-99  2000-2099
                        'XX   : 00-99
                        'NNNNN: 00001-99999
                        id_s = $"{(CInt(id.Substring(0, 2)) + 2000).ToString}{id.Substring(2, 2).PadLeft(3, "0"c)}{id.Substring(4, 5)}"

                        rslt = Convert.ToInt64(id_s)

                    ElseIf len = 12 Then
                        'Already converted id ---> Already converted
                        id_s = id

                        ' Twelve digits always fit in a Long. Non-numeric characters in any branch
                        ' make Convert throw, and the catch rethrows.
                        rslt = Convert.ToInt64(id_s)
                    Else
                        'Unrecognised length ---> Not valid sale ID
                        rslt = 0
                    End If
                Else

                    'Null ID ---> To create valid sale ID
                    rslt = 0
                End If
            Catch ex As Exception
                Throw ex
            End Try

            Return rslt
        End Function

        Public Shared Function CalcEANCheckDigit(ByVal theCode As String) As String
            Dim i As Integer
            Dim CheckEven, CheckOdd As Integer
            Dim CheckDigit As Integer
            Dim parity As Boolean = True

            CheckEven = 0
            CheckOdd = 0

            ' Seven digits give the check digit of an EAN-8, twelve that of an EAN-13; any other
            ' length, including Nothing, returns "?". Non-digit characters are not rejected and
            ' enter the sums by their offset from "0".
            If Len(theCode) = 7 Or Len(theCode) = 12 Then
                For i = Len(theCode) To 1 Step -1
                    ' Weight 3 goes to the rightmost digit and to every second digit left of it.
                    ' For "1234567", 3*(7+5+3+1) + (6+4+2) = 60, so the check digit is 0.
                    If parity Then
                        CheckEven = CheckEven + Asc(Mid$(theCode, i, 1)) - kOrdZero
                    Else
                        CheckOdd = CheckOdd + Asc(Mid$(theCode, i, 1)) - kOrdZero
                    End If
                    parity = Not (parity)
                Next i
                CheckDigit = (3 * CheckEven + CheckOdd) Mod 10
                If CheckDigit <> 0 Then
                    CheckDigit = 10 - CheckDigit
                End If
                CalcEANCheckDigit = Chr(CheckDigit + kOrdZero)
            Else
                CalcEANCheckDigit = "?"
            End If
        End Function

        Public Shared Function AllowDelete(o As Object) As Boolean
            Dim rslt As Boolean = False

            '2021.05.06 Verifica che se l'oggetto è GuidBase allora se le classi associate non possono essere cancellate lo vieta restituendo False
            If TypeOf (o) Is GuidBase Then
                If TryCast(o, GuidBase).OID = Guid.Empty Then

                Else 'Non è il codice "NULL"
                    'Prende la lista delle associazioni del tipo XPObject (o) sulla name table?

                    For Each y In XPLiteObjects
                        Debug.Print(y.Key)
                    Next

                    'RESET
                    Return False
                End If


            End If

            Return rslt
        End Function

        Public Shared Function HasAggregatedAssociation(ByVal x As DevExpress.Xpo.Metadata.XPClassInfo) As Boolean

            Dim rslt As Integer
            ' Only collection-side association properties are examined, and one counts only when
            ' it carries both Association and Aggregated.
            Dim aggreg = From n As DevExpress.Xpo.Metadata.XPMemberInfo In x.AssociationListProperties.Cast(Of Object)() Where Not Equals(n.FindAttributeInfo(GetType(AssociationAttribute)), Nothing) AndAlso Not Equals(n.FindAttributeInfo(GetType(AggregatedAttribute)), Nothing) Select n
            rslt = aggreg.Count

            Return rslt > 0

        End Function

        ' Performs a search of all ClassInfos for 
        ' which the target object type is assignable to the 
        ' current member type. It's currently limited to UOW or Session.  
        Public Shared Function IsReferenced(ByVal session As DevExpress.Xpo.Session, ByVal target As Object) As Boolean

            ' Get the target's class info:
            Dim targetClassInfo As DevExpress.Xpo.Metadata.XPClassInfo = session.GetClassInfo(target)
            ' Throws for an abstract class, so target must be an instance of a concrete persistent
            ' type.
            targetClassInfo.CheckAbstractReference()

            session.TypesManager.EnsureIsTypedObjectValid()

            Dim collections As New Dictionary(Of DevExpress.Xpo.Metadata.XPClassInfo, System.Collections.Generic.List(Of DevExpress.Xpo.Metadata.XPMemberInfo))

            For Each ci As DevExpress.Xpo.Metadata.XPClassInfo In session.Dictionary.Classes

                ' Only consider classInfos of PersistentObjects:
                If Not ci.IsPersistent Then
                    Continue For
                End If

                ' Iterate through the list of the object 
                ' properties of the current classInfo.
                For Each propInfo As DevExpress.Xpo.Metadata.XPMemberInfo In ci.ObjectProperties
                    ' Check if the referenced object is of 
                    ' the type of the current member type:
                    If targetClassInfo.IsAssignableTo(propInfo.ReferenceType) Then
                        ' Members are grouped by the class that maps their column, so a property
                        ' inherited by several persistent classes is queried once against the
                        ' class that holds it; the Contains check keeps it from being listed
                        ' twice.
                        Dim mapping As DevExpress.Xpo.Metadata.XPClassInfo = propInfo.GetMappingClass(ci)
                        Dim members As List(Of DevExpress.Xpo.Metadata.XPMemberInfo) = Nothing

                        If Not collections.TryGetValue(mapping, members) Then
                            members = New List(Of DevExpress.Xpo.Metadata.XPMemberInfo)
                            collections.Add(mapping, members)
                        End If

                        If Not (members.Contains(propInfo)) Then
                            members.Add(propInfo)
                        End If
                    End If
                Next
            Next

            ' Use XPQuery for each class info from the above search:
            For Each ci As DevExpress.Xpo.Metadata.XPClassInfo In collections.Keys
                Dim members As New System.Collections.Generic.List(Of DevExpress.Data.Filtering.CriteriaOperator)

                For Each propInfo As DevExpress.Xpo.Metadata.XPMemberInfo In collections(ci)
                    members.Add(New DevExpress.Data.Filtering.OperandProperty(propInfo.Name))
                Next

                ' The In criteria matches any row where at least one of the grouped properties
                ' equals target, so one Count query per mapping class covers all its reference
                ' properties.
                Dim criteria As New DevExpress.Data.Filtering.InOperator(New DevExpress.Data.Filtering.OperandValue(target), members)

                'If count of referecing object is greater than zero, return as soon as possible
                Dim count As Integer = Math.Truncate(session.Evaluate(ci,
                        DevExpress.Data.Filtering.CriteriaOperator.Parse("Count()"), criteria))

                If count > 0 Then
                    Return True
                End If
            Next

            Return False
        End Function

        Public Shared Function FreeNums(Collaborator As Collaborator, except As List(Of Long)) As List(Of Long)
            Dim rslt As New List(Of Long)
            Dim exceptions As New List(Of Long)
            Dim nostart As New List(Of Long)

            Try
                With CurrentDevice
                    ' Only open rolls attached to the current device and belonging to this
                    ' collaborator are counted.
                    Dim ordrdRolls = (From r In .PcRolls Where Not r.Roll.IsClosed AndAlso r.Roll.Collaborator.CODE = Collaborator.CODE Select r.Roll).ToList.OrderBy(Function(x) x.Starts)
                    Dim tmpSts As Long 'Deprecated

                    tmpSts = 0

                    Dim actualNums = New List(Of Long)
                    exceptions = New List(Of Long)
                    nostart = New List(Of Long)
                    Dim itmCollIDs As New XPQuery(Of Incoming)(Session)
                    ' Used numbers come from every Incoming carpet of this collaborator in the
                    ' session, not only those of the current device; carpet OIDs are compared
                    ' directly with the roll numbers.
                    exceptions = (From i In itmCollIDs Where Val(i.Carpet.Collaborator) = Val(Collaborator.CODE) Select i.Carpet.OID).ToList

                    exceptions.AddRange(except.AsEnumerable)

                    With ProgressBar
                        tmpSts = 0 'Starting proprietary number

                        For Each roll In ordrdRolls
                            Dim tmpSts_s As String = $"{roll.Year}{roll.Collaborator.CODE:3}{roll.Starts.ToString.PadLeft(5, "0")}"
                            Dim tmpEnd_s As String = $"{roll.Year}{roll.Collaborator.CODE:3}{roll.Ends.ToString.PadLeft(5, "0")}"

                            Dim tmpStart As Long = Convert.ToInt64(tmpSts_s)
                            Dim tmpEnd As Long = Convert.ToInt64(tmpEnd_s)
                            Dim tmpCount As Long = tmpEnd - tmpStart + 1
                            ' Both ends share the same year and collaborator prefix, so the count
                            ' reduces to Ends - Starts + 1; Starts 10 and Ends 14 give five
                            ' numbers. Ends below Starts makes Range throw, and the catch then
                            ' returns the fallback number.
                            Dim NumsInRoll = Enumerable.Range(0, CInt(tmpCount)).Select(Function(n) tmpStart + n)

                            actualNums.AddRange(NumsInRoll)
                        Next

                        If Not Equals(exceptions, Nothing) Then
                            ' Except yields distinct values, so numbers from overlapping rolls
                            ' appear once, and it keeps first-seen order, so the result follows
                            ' the rolls ordered by Starts.
                            nostart = actualNums.AsEnumerable.Except(exceptions.AsEnumerable).ToList
                        Else
                            nostart = actualNums
                        End If


                        If nostart.Count > 0 Then
                            Dim actualAvailable = (From a In nostart Where a > 0).Count

                            If actualAvailable > 0 Then
                                rslt = (From n In nostart Where n > 0).Select(Function(i) i).ToList
                            Else
                                ' When nothing usable is free, the list ends with the year
                                ' followed by eight zeros as a marker, e.g. YYYY00000000.
                                Dim actualYear As String = $"{Date.Today.Year}00000000"
                                nostart.Add(Convert.ToInt64(actualYear))
                                rslt = nostart
                            End If
                        Else
                            Dim actualYear As String = $"{Date.Today.Year}00000000"
                            nostart.Add(Convert.ToInt64(actualYear))
                            rslt = nostart
                        End If
                    End With

                End With
            Catch ex As Exception
                Dim rl As New List(Of Long)
                ' Any failure, including a roll whose Ends is below Starts, returns only the year
                ' followed by 00000001, which differs from the no-free-number marker.
                Dim actualYear As String = $"{Date.Today.Year}00000001"
                rl.Add(Convert.ToInt64(actualYear))
                rslt = rl
            End Try

            Return rslt
        End Function

    End Class

End Class
End Namespace
