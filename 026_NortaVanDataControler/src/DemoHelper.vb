' Seed data for a demo database is described as a list of DemoRow entries, each pairing a
' persistent type with the strings to create for it. The constructor keeps the given session and
' the basic and demo flags, then registers the category row. Config opens a nested unit of work on
' that session.
Imports DevExpress.Data.Utils
Imports DevExpress.Xpo

Public Class DemoHelper

    Private Session As NortaVan.Data.BaseObjects.oSession
    Private base As Boolean
    Private Data As Boolean

    Public Sub New(ByVal Session As NortaVan.Data.BaseObjects.oSession, Basic As Boolean, DemoData As Boolean)
        Me.Session = Session
        base = Basic
        Data = DemoData
        ' Field initializers run before this constructor body, so Categories already holds its
        ' seven names when the row is added.
        DemoRows.Add(New DemoHelper.DemoRow(GetType(NortaVan.Data.PersistentObjects.Model.Categorie), Categories))
    End Sub

    Private Categories() As String = {"ΜΗΧΑΝΗΣ", "ΧΕΙΡΟΣ", "ΤΑΠΕΤΟ", "ΚΙΛΙΜΙ", "ΦΛΟΚΑΤΗ", "ΠΑΠΛΩΜΑ", "ΚΟΥΒΕΡΤΑ"}

    Private c() As String = {"ΜΗΧΑΝΗΣ", "ΚΟΥΒΕΡΤΑ", "ΠΑΠΛΩΜΑ", "ΧΕΙΡΟΣ", "ΜΑΞΙΛΑΡΙ",
                             "ΓΟΥΝΑ", "ΕΠΙΣΤΡΟΦΗ", "ΠΟΛΥΘΡΟΝΑ", "ΚΑΘΙΣΜΑ", "ΜΑΞΙΛΑΡΙ ΘΗΚΗ",
                             "ΚΟΥΡΤΙΝΑ", "ΜΟΚΕΤΑ", "ΚΙΛΙΜΙ", "ΦΛΟΚΑΤΗ", "ΜΑΛΛΙΝΟ", "Τ.ΧΕΙΡΟΣ ΤΑΦΤΙΝ",
                             "ΜΕΤΑΞΩΤΑ", "ΚΟΙΝΟΧΡΗΣΤΟΣ ΔΙΑΔΡΟΜ.", "ΚΟΚΟΦΟΙΝΙΚΑΣ", "ΔΕΡΜΑ", "ΔΙΑΔΡΟΜΟΣ ΜΗΧΑΝΗΣ",
                             "ΚΑΡΕΚΛΑ", "ΠΑΤΑΚΙ ΜΗΧΑΝΗΣ",
                             "ΣΚΑΜΠΩ", "ΣΤΡΩΜΑ", "ΨΑΘΑ"}
    Private DemoRows As New List(Of DemoHelper.DemoRow)

    Public Sub Config()
        Using uow = Session.BeginNestedUnitOfWork
        End Using
    End Sub

    ''' <summary>
    ''' Read-only pairing of a type with its row strings, set only by the constructor; the array is
    ''' kept by reference, not copied.
    ''' </summary>
    Public Class DemoRow
        Private _info As Type
        Private _rows() As String

        Public Sub New(ByVal info As Type, ByVal rows() As String)
            Me.info = info
            Me.rows = rows
        End Sub

        Public Property info As Type
            Get
                Return _info
            End Get
            Private Set(value As Type)
                _info = value
            End Set
        End Property

        Public Property rows As String()
            Get
                Return _rows
            End Get
            Private Set(value As String())
                _rows = value
            End Set
        End Property
    End Class


End Class
