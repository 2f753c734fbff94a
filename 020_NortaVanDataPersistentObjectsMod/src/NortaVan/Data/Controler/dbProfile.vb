' Describes one database connection profile as an XPO object: where the server and database are,
' how to log in, the start-up, backup and locking options, and how the profile looks as a tile
' with its icon. Connection settings are plain public fields, which XPO maps to columns just as it
' does properties. The display and locking options are properties whose setters notify XPO through
' SetPropertyValue. XPO does not generate the Guid key; AfterConstruction fills it in for each new
' profile.
Imports System.ComponentModel

Imports DevExpress.ClipboardSource.SpreadsheetML
Imports DevExpress.Data.Linq.Helpers
Imports DevExpress.Pdf.Native.BouncyCastle.Utilities
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Desktop.Tile
Imports DevExpress.XpoOLAP.OLAPDataSources
Imports NortaVan.Data.BaseObjects
Imports System.Runtime.InteropServices.ComTypes
Imports System.Text.RegularExpressions
Imports System.ServiceProcess
Imports NortaVan.Core.General

Namespace Global.NortaVan.Data.Controler
#Region "dbProfile"
Public Class dbProfile
    Inherits XPCustomObject
#Region "Preferences"

    ''' <summary>
    ''' XPCustomObject leaves key generation to the class, so OID stays Guid.Empty until
    ''' AfterConstruction sets it.
    ''' </summary>
    <Key()>
    Public OID As Guid
    Public Position As Integer
    Public Description As String
    Public ServerName As String
    Public Security As Boolean
    Public UserName As String
    Public Password As String
    Public CheckOnStartUp As Boolean
    Public UseThreadSafe As Boolean
    Public BackupOnExit As Boolean
    Public CompressBackup As Boolean

#End Region

    Private fGroup As String = Nothing

    ''' <summary>
    ''' Size -1 gives an unlimited text column. ColumnDefaultValue puts a fixed group caption in
    ''' rows inserted without a Group value.
    ''' </summary>
    <SizeAttribute(-1), ColumnDefaultValue("Βάσεις εργασίας")>
    Public Property Group() As String
        Get
            Return fGroup
        End Get

        Set(ByVal value As String)
            SetPropertyValue("Group", fGroup, value)
        End Set
    End Property

    Private fDatabase As String = Nothing

    ''' <summary>
    ''' Tagged with the File role of the application's FieldRole enum.
    ''' </summary>
    <SizeAttribute(-1), oColumnRole(FieldRole.File)>
    Public Property Database() As String
        Get
            Return fDatabase
        End Get

        Set(ByVal value As String)
            SetPropertyValue("Database", fDatabase, value)
        End Set
    End Property

    Private fdbLogMode As LogMode

    ''' <summary>
    ''' The Lookup role is given the enum type whose members the value is picked from.
    ''' </summary>
    <oColumnRole(FieldRole.Lookup, GetType(LogMode), Nothing, Nothing, Nothing, False, True)>
    Public Property dbLogMode() As LogMode
        Get
            Return fdbLogMode
        End Get

        Set(ByVal value As LogMode)
            SetPropertyValue("LogMode", fdbLogMode, value)
        End Set
    End Property

    Private fdbProvider As dbFormat

    <oColumnRole(FieldRole.Lookup, GetType(dbFormat), Nothing, Nothing, Nothing, False, True)>
    Public Property dbProvider() As dbFormat
        Get
            Return fdbProvider
        End Get

        Set(ByVal value As dbFormat)
            SetPropertyValue("dbProvider", fdbProvider, value)
        End Set
    End Property

    Private ftileSize As TileItemSize

    ''' <summary>
    ''' New rows get the Wide tile size as the database default.
    ''' </summary>
    <oColumnRole(FieldRole.Lookup, GetType(TileItemSize), Nothing, Nothing, Nothing, False, True), ColumnDefaultValue(TileItemSize.Wide)>
    Public Property tileSize() As TileItemSize
        Get
            Return ftileSize
        End Get

        Set(ByVal value As TileItemSize)
            SetPropertyValue("tileSize", ftileSize, value)
        End Set
    End Property

    Private fICON As System.Drawing.Image
    ''' <summary>
    ''' ImageValueConverter turns the Image into stored bytes and back, since XPO cannot store an
    ''' Image directly.
    ''' </summary>
    <MemberDesignTimeVisibility(True), ValueConverter(GetType(ImageValueConverter)), oColumnRole(FieldRole.Image)>
    Public Property ICON() As System.Drawing.Image
        Get
            Return fICON
        End Get
        Set(ByVal value As System.Drawing.Image)
            SetPropertyValue("ICON", fICON, value)
        End Set
    End Property


    ''' <summary>
    ''' This property and the two below keep per-profile values of XPO's optimistic-locking options.
    ''' Nothing in this class applies them.
    ''' </summary>
    Private fdbOptimisticLocking As Boolean

    Public Property dbOptimisticLocking() As Boolean
        Get
            Return fdbOptimisticLocking
        End Get

        Set(ByVal value As Boolean)
            SetPropertyValue("dbOptimisticLocking", fdbOptimisticLocking, value)
        End Set
    End Property

    Private fdbOptimisticLockingReadBehavior As OptimisticLockingReadBehavior

    <oColumnRole(FieldRole.Lookup, GetType(OptimisticLockingReadBehavior), Nothing, Nothing, Nothing, False, True),
     ColumnDefaultValue(Global.DevExpress.Xpo.OptimisticLockingReadBehavior.Default)>
    Public Property dbOptimisticLockingReadBehavior() As OptimisticLockingReadBehavior
        Get
            Return fdbOptimisticLockingReadBehavior
        End Get

        Set(ByVal value As OptimisticLockingReadBehavior)
            SetPropertyValue("dbOptimisticLockingReadBehavior", fdbOptimisticLockingReadBehavior, value)
        End Set
    End Property

    Private fdbptimisticLockingBehavior As OptimisticLockingBehavior

    Public Property dbOptimisticLockingBehavior() As OptimisticLockingBehavior
        Get
            Return fdbptimisticLockingBehavior
        End Get

        Set(ByVal value As OptimisticLockingBehavior)
            SetPropertyValue("dbOptimisticLockingBehavior", fdbptimisticLockingBehavior, value)
        End Set
    End Property

    ''' <summary>
    ''' The parameterless constructor binds the object to XPO's default session. The Session
    ''' overload is for objects created in an explicit session or unit of work.
    ''' </summary>
    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)

    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Only a new object gets a key here, so a loaded profile keeps its stored OID.
        If Session.IsNewObject(Me) Then _
            OID = SequentialGuid.CreateSequentialGUID()
    End Sub

End Class
#End Region
End Namespace
