''' <summary>
''' Builds four in-memory lookup tables for categories, sizes, services and repairs, each with an
''' Int16 OID column and a Description column. Each table is filled from a comma-separated caption
''' string the first time its property is read. The table is then kept in a shared field, so later
''' reads return the same DataTable instance for the life of the process. A row's OID is the
''' caption's position in its string, starting at 0, so reordering or inserting captions changes the
''' OID of every caption after that point.
''' </summary>
Public Class StaticTables

    ''' <summary>
    ''' Shared caches for the built tables; each stays Nothing until its property is first read.
    ''' </summary>
    Private Shared _Categories As DataTable
    Private Shared _Sizes As DataTable
    Private Shared _Services As DataTable
    Private Shared _Repairs As DataTable
    ''' <summary>
    ''' Captions are split on commas, so no caption may itself contain a comma, and their order
    ''' fixes the OIDs.
    ''' </summary>
    Shared CategoriesCaptions As String = "Αγνωστη,Μηχανής,Χειρός,Μοκέτα,Μεταξωτό,Πλαστικό,Ταπέτο,Μάλλινο,Ινδικό,Κινέζικο,Hand tafted,Shaggy,Γουνάκι,Δέρμα,Ψάθα,Μαξιλάρι,Σεντόνι,Μαξιλαροθήκη,Πάπλωμα,Πούπουλο,Κουβέρτα,Φλοκάτη,Κιλίμι"
    Shared ServicesCaptions As String = "Αγνωστη,Καθαρισμός,Τίναγμα,Στεγνό"
    Shared RepairsCaptions As String = "Αγνωστη,Ρέλι,Κρόσι,Κολάρισμα,Ρέλι μηχανή,Ρέλι χειρός,Κρόσι μηχανής,Κρόσι ραφτό,Κρόσι χειρός,Αλυσίδα χειρός,Λάτεξ,Κόψιμο,Διορθώματα"
    Shared SizesCaptions As String = "Αδιάφορο,Μικρό,Μεσαίο,Μεγάλο,Πολύ μεγάλο,Πατάκι,Διάδρομος"

    Public Shared ReadOnly Property Categories As DataTable
        Get
            ' Equals against Nothing is a null check on the cached reference, so only the first
            ' read builds the table.
            If Equals(_Categories, Nothing) Then
                _Categories = New DataTable("Categories")
                Dim Captions As List(Of String) = Split(CategoriesCaptions, ",").ToList
                Dim OID As New System.Data.DataColumn("OID", GetType(Int16))
                Dim Description As New System.Data.DataColumn("Description", GetType(String))
                _Categories.Columns.Add(OID)
                _Categories.Columns.Add(Description)
                For Each Caption As String In Captions
                    Dim r As DataRow = _Categories.NewRow
                    ' IndexOf returns the first matching position, so captions must be unique; a
                    ' repeated caption would get the OID of its first occurrence. For Categories
                    ' the 23 captions get OIDs 0 to 22.
                    r("OID") = Fix(Captions.IndexOf(Caption))
                    r("Description") = Caption
                    _Categories.Rows.Add(r)
                Next
            End If
            ' Callers receive the shared instance itself, so rows they add or edit change the
            ' table for every later caller.
            Return _Categories
        End Get
    End Property
    Public Shared ReadOnly Property Sizes As DataTable
        Get
            ' Same construction as Categories from the sizes string, whose seven captions get OIDs
            ' 0 to 6.
            If Equals(_Sizes, Nothing) Then
                _Sizes = New DataTable("Sizes")
                Dim Captions As List(Of String) = Split(SizesCaptions, ",").ToList
                Dim OID As New System.Data.DataColumn("OID", GetType(Int16))
                Dim Description As New System.Data.DataColumn("Description", GetType(String))
                _Sizes.Columns.Add(OID)
                _Sizes.Columns.Add(Description)
                For Each Caption As String In Captions
                    Dim r As DataRow = _Sizes.NewRow
                    r("OID") = Fix(Captions.IndexOf(Caption))
                    r("Description") = Caption
                    _Sizes.Rows.Add(r)
                Next
            End If
            Return _Sizes
        End Get
    End Property
    Public Shared ReadOnly Property Services As DataTable
        Get
            ' Same construction from the services string, whose four captions get OIDs 0 to 3.
            If Equals(_Services, Nothing) Then
                _Services = New DataTable("Services")
                Dim Captions As List(Of String) = Split(ServicesCaptions, ",").ToList
                Dim OID As New System.Data.DataColumn("OID", GetType(Int16))
                Dim Description As New System.Data.DataColumn("Description", GetType(String))
                _Services.Columns.Add(OID)
                _Services.Columns.Add(Description)
                For Each Caption As String In Captions
                    Dim r As DataRow = _Services.NewRow
                    r("OID") = Fix(Captions.IndexOf(Caption))
                    r("Description") = Caption
                    _Services.Rows.Add(r)
                Next
            End If
            Return _Services
        End Get
    End Property
    Public Shared ReadOnly Property Repairs As DataTable
        Get
            ' Same construction from the repairs string, whose thirteen captions get OIDs 0 to 12.
            If Equals(_Repairs, Nothing) Then
                _Repairs = New DataTable("Repairs")
                Dim Captions As List(Of String) = Split(RepairsCaptions, ",").ToList
                Dim OID As New System.Data.DataColumn("OID", GetType(Int16))
                Dim Description As New System.Data.DataColumn("Description", GetType(String))
                _Repairs.Columns.Add(OID)
                _Repairs.Columns.Add(Description)
                For Each Caption As String In Captions
                    Dim r As DataRow = _Repairs.NewRow
                    r("OID") = Fix(Captions.IndexOf(Caption))
                    r("Description") = Caption
                    _Repairs.Rows.Add(r)
                Next
            End If
            Return _Repairs
        End Get
    End Property
End Class
