' Builds in-memory lookup data for a cleaning-shop application. It produces a list of item
' categories whose contents depend on the schema chosen at construction, and a fixed list of
' sizes. Each list is created lazily on the first read of its property and then cached in a
' private field, so later reads return the same list object, including any changes callers have
' made to it. Every record's OID comes from IntToGuid, so the same counter always yields the same
' Guid from run to run. The schema is set only by the constructor and read only by Categories;
' Sizes ignores it.
Imports NortaVan.Core.General
Imports NortaVan.Data.Tables
''' <summary>
''' Holds the chosen schema and the two lazily built lists; nothing is loaded until a property is
''' read.
''' </summary>
Public Class Data

    ''' <summary>
    ''' Selects which category set Categories builds; stored as a Short, with Unknown = 0 also being
    ''' the field's starting value.
    ''' </summary>
    Public Enum SchemaType As Short
        Unknown = 0
        CarpetCleaning = 1
        DryClening = 2
    End Enum
    ''' <summary>
    ''' Overwritten by the constructor, so it stays Unknown only if Unknown is passed; a Short
    ''' outside the listed members matches no Case below and yields an empty category list.
    ''' </summary>
    Dim _schema As SchemaType = SchemaType.Unknown
    ''' <summary>
    ''' Accepts any value without checking; the schema cannot change afterwards, so a cached
    ''' Categories list always matches it.
    ''' </summary>
    Public Sub New(SchemaType As SchemaType)
        _schema = SchemaType
    End Sub

    ''' <summary>
    ''' Pads the counter to eight decimal digits and uses them as the first Guid group; for example,
    ''' 1 becomes 00000001-0000-0000-0000-000000000000.
    ''' </summary>
    Private Function IntToGuid(Counter As Integer) As Guid
        ' The digits are parsed as hexadecimal by Guid, so 10 gives a first field of 0x10, not
        ' 0x0A; the mapping is still one-to-one for 0 to 99999999.
        Dim NewGuidString As String = String.Format("{0:00000000}-0000-0000-0000-000000000000", Counter)
        ' A negative counter or one above 99999999 produces a first group that is not eight
        ' characters long, and the Guid constructor then throws FormatException, so callers must
        ' stay within that range.
        Return New Guid(NewGuidString)
    End Function

    ''' <summary>
    ''' Stays Nothing until the first read of Categories; after that it holds the cached list.
    ''' </summary>
    Dim _categories As List(Of Categorie)
    ''' <summary>
    ''' Returns the category set for the constructor's schema, building it once; callers share and
    ''' can modify the returned list.
    ''' </summary>
    Public ReadOnly Property Categories As List(Of Categorie)
        Get
            ' Object.Equals with Nothing is true only while the field is null, so the build below
            ' runs on the first read alone, and an empty list built for Unknown is cached just the
            ' same.
            If Equals(_categories, Nothing) Then
                _categories = New List(Of Categorie)
                Dim sizes = {"ΜΗΧΑΝΗΣ", "ΧΕΙΡΟΠΟΙΗΤΟ", "ΤΥΠΟΥ ΧΕΙΡΟΣ", "ΚΙΛΙΜΙ", "ΨΑΘΑ", "SAGGY", "ΤΑΠΕΤΟ"}
                ' Each branch fills the same list; no branch clears it first, because it is always
                ' new at this point.
                Select Case _schema
                    ' Unknown adds nothing, so Categories returns an empty list rather than
                    ' Nothing.
                    Case SchemaType.Unknown
                    ' Six entries with counters 1 through 6; OID, Counter and CODE are all derived
                    ' from the same number and must be changed together to stay consistent.
                    Case SchemaType.CarpetCleaning
                        With _categories
                            ' Every entry in both schemas shares these values apart from OID,
                            ' Counter, CODE and DESCRIPTION. Each has SORT 1, so ordering by SORT
                            ' alone does not separate them. The Allowed, ALTERNATIVES and
                            ' DefaultServices fields hold the text form of Guid.Empty, and Created
                            ' and Updated take Today, meaning the date of the first read with a
                            ' zero time.
                            .Add(New Categorie With {
                                .OID = IntToGuid(1),
                                .Counter = 1,
                                .CODE = "001",
                                .DESCRIPTION = "ΧΑΛΙ ΜΗΧΑΝΗΣ",
                                .ENABLED = True,
                                .SORT = 1,
                                .CategoryType = CategoryTypes.Carpet,
                                .AllowedQualities = Guid.Empty.ToString,
                                .AllowedServices = Guid.Empty.ToString,
                                .AllowedSizes = Guid.Empty.ToString,
                                .AllwaysUrgent = False,
                                .ALTERNATIVES = Guid.Empty.ToString,
                                .DefaultServices = Guid.Empty.ToString,
                                .COLOR = "",
                                .MainServiceUnit = Units.Meter,
                                .MAX_HEIGTH = 0,
                                .MAX_WIDTH = 0,
                                .MIN_HEIGTH = 0,
                                .MIN_WIDTH = 0,
                                .MIN_QNT = 0,
                                .PricePerSize = False,
                                .ShowInPopup = True,
                                .PreInvoiced = False,
                                .UpdatePriority = -1,
                                .PendingIssues = False,
                                .Created = Today,
                                .Updated = Today
                                })
                            ' Counter 2 gives OID 00000002-0000-0000-0000-000000000000 and CODE
                            ' "002"; only the description differs from the entry above.
                            .Add(New Categorie With {
                                .OID = IntToGuid(2),
                                .Counter = 2,
                                .CODE = "002",
                                .DESCRIPTION = "ΧΑΛΙ ΧΕΙΡΟΣ",
                                .ENABLED = True,
                                .SORT = 1,
                                .CategoryType = CategoryTypes.Carpet,
                                .AllowedQualities = Guid.Empty.ToString,
                                .AllowedServices = Guid.Empty.ToString,
                                .AllowedSizes = Guid.Empty.ToString,
                                .AllwaysUrgent = False,
                                .ALTERNATIVES = Guid.Empty.ToString,
                                .DefaultServices = Guid.Empty.ToString,
                                .COLOR = "",
                                .MainServiceUnit = Units.Meter,
                                .MAX_HEIGTH = 0,
                                .MAX_WIDTH = 0,
                                .MIN_HEIGTH = 0,
                                .MIN_WIDTH = 0,
                                .MIN_QNT = 0,
                                .PricePerSize = False,
                                .ShowInPopup = True,
                                .PreInvoiced = False,
                                .UpdatePriority = -1,
                                .PendingIssues = False,
                                .Created = Today,
                                .Updated = Today
                                })
                            ' Counter 3; under the other schema the same OID belongs to a
                            ' different description.
                            .Add(New Categorie With {
                                .OID = IntToGuid(3),
                                .Counter = 3,
                                .CODE = "003",
                                .DESCRIPTION = "ΧΑΛΙ ΜΟΚΕΤΑ",
                                .ENABLED = True,
                                .SORT = 1,
                                .CategoryType = CategoryTypes.Carpet,
                                .AllowedQualities = Guid.Empty.ToString,
                                .AllowedServices = Guid.Empty.ToString,
                                .AllowedSizes = Guid.Empty.ToString,
                                .AllwaysUrgent = False,
                                .ALTERNATIVES = Guid.Empty.ToString,
                                .DefaultServices = Guid.Empty.ToString,
                                .COLOR = "",
                                .MainServiceUnit = Units.Meter,
                                .MAX_HEIGTH = 0,
                                .MAX_WIDTH = 0,
                                .MIN_HEIGTH = 0,
                                .MIN_WIDTH = 0,
                                .MIN_QNT = 0,
                                .PricePerSize = False,
                                .ShowInPopup = True,
                                .PreInvoiced = False,
                                .UpdatePriority = -1,
                                .PendingIssues = False,
                                .Created = Today,
                                .Updated = Today
                                })
                            ' Counter 4, with the same shared defaults as the rest.
                            .Add(New Categorie With {
                                .OID = IntToGuid(4),
                                .Counter = 4,
                                .CODE = "004",
                                .DESCRIPTION = "ΦΛΟΚΑΤΗ",
                                .ENABLED = True,
                                .SORT = 1,
                                .CategoryType = CategoryTypes.Carpet,
                                .AllowedQualities = Guid.Empty.ToString,
                                .AllowedServices = Guid.Empty.ToString,
                                .AllowedSizes = Guid.Empty.ToString,
                                .AllwaysUrgent = False,
                                .ALTERNATIVES = Guid.Empty.ToString,
                                .DefaultServices = Guid.Empty.ToString,
                                .COLOR = "",
                                .MainServiceUnit = Units.Meter,
                                .MAX_HEIGTH = 0,
                                .MAX_WIDTH = 0,
                                .MIN_HEIGTH = 0,
                                .MIN_WIDTH = 0,
                                .MIN_QNT = 0,
                                .PricePerSize = False,
                                .ShowInPopup = True,
                                .PreInvoiced = False,
                                .UpdatePriority = -1,
                                .PendingIssues = False,
                                .Created = Today,
                                .Updated = Today
                                })
                            ' Counter 5; the same description appears under DryClening with
                            ' counter 4, so descriptions do not map to stable OIDs across schemas.
                            .Add(New Categorie With {
                                .OID = IntToGuid(5),
                                .Counter = 5,
                                .CODE = "005",
                                .DESCRIPTION = "ΠΑΠΛΩΜΑ",
                                .ENABLED = True,
                                .SORT = 1,
                                .CategoryType = CategoryTypes.Carpet,
                                .AllowedQualities = Guid.Empty.ToString,
                                .AllowedServices = Guid.Empty.ToString,
                                .AllowedSizes = Guid.Empty.ToString,
                                .AllwaysUrgent = False,
                                .ALTERNATIVES = Guid.Empty.ToString,
                                .DefaultServices = Guid.Empty.ToString,
                                .COLOR = "",
                                .MainServiceUnit = Units.Meter,
                                .MAX_HEIGTH = 0,
                                .MAX_WIDTH = 0,
                                .MIN_HEIGTH = 0,
                                .MIN_WIDTH = 0,
                                .MIN_QNT = 0,
                                .PricePerSize = False,
                                .ShowInPopup = True,
                                .PreInvoiced = False,
                                .UpdatePriority = -1,
                                .PendingIssues = False,
                                .Created = Today,
                                .Updated = Today
                                })
                            ' Counter 6, the last CarpetCleaning entry; a new entry would take
                            ' counter 7 to keep OIDs unique within this list.
                            .Add(New Categorie With {
                                .OID = IntToGuid(6),
                                .Counter = 6,
                                .CODE = "006",
                                .DESCRIPTION = "ΚΟΥΒΕΡΤΑ",
                                .ENABLED = True,
                                .SORT = 1,
                                .CategoryType = CategoryTypes.Carpet,
                                .AllowedQualities = Guid.Empty.ToString,
                                .AllowedServices = Guid.Empty.ToString,
                                .AllowedSizes = Guid.Empty.ToString,
                                .AllwaysUrgent = False,
                                .ALTERNATIVES = Guid.Empty.ToString,
                                .DefaultServices = Guid.Empty.ToString,
                                .COLOR = "",
                                .MainServiceUnit = Units.Meter,
                                .MAX_HEIGTH = 0,
                                .MAX_WIDTH = 0,
                                .MIN_HEIGTH = 0,
                                .MIN_WIDTH = 0,
                                .MIN_QNT = 0,
                                .PricePerSize = False,
                                .ShowInPopup = True,
                                .PreInvoiced = False,
                                .UpdatePriority = -1,
                                .PendingIssues = False,
                                .Created = Today,
                                .Updated = Today
                                })
                        End With
                    ' Five entries with counters 1 through 5 that reuse the OIDs of the other
                    ' schema with different descriptions. For example, IntToGuid(3) is "ΧΑΛΙ
                    ' ΜΟΚΕΤΑ" under CarpetCleaning but "ΦΛΟΚΑΤΗ" here, so an OID identifies a
                    ' category only together with the schema.
                    Case SchemaType.DryClening
                        With _categories
                            ' Counter 1, with the same shared defaults as the CarpetCleaning
                            ' entries.
                            .Add(New Categorie With {
                                .OID = IntToGuid(1),
                                .Counter = 1,
                                .CODE = "001",
                                .DESCRIPTION = "ΧΑΛΙ",
                                .ENABLED = True,
                                .SORT = 1,
                                .CategoryType = CategoryTypes.Carpet,
                                .AllowedQualities = Guid.Empty.ToString,
                                .AllowedServices = Guid.Empty.ToString,
                                .AllowedSizes = Guid.Empty.ToString,
                                .AllwaysUrgent = False,
                                .ALTERNATIVES = Guid.Empty.ToString,
                                .DefaultServices = Guid.Empty.ToString,
                                .COLOR = "",
                                .MainServiceUnit = Units.Meter,
                                .MAX_HEIGTH = 0,
                                .MAX_WIDTH = 0,
                                .MIN_HEIGTH = 0,
                                .MIN_WIDTH = 0,
                                .MIN_QNT = 0,
                                .PricePerSize = False,
                                .ShowInPopup = True,
                                .PreInvoiced = False,
                                .UpdatePriority = -1,
                                .PendingIssues = False,
                                .Created = Today,
                                .Updated = Today
                                })
                            ' Counter 2, giving OID 00000002-0000-0000-0000-000000000000 and CODE
                            ' "002".
                            .Add(New Categorie With {
                                .OID = IntToGuid(2),
                                .Counter = 2,
                                .CODE = "002",
                                .DESCRIPTION = "ΜΟΚΕΤΑ",
                                .ENABLED = True,
                                .SORT = 1,
                                .CategoryType = CategoryTypes.Carpet,
                                .AllowedQualities = Guid.Empty.ToString,
                                .AllowedServices = Guid.Empty.ToString,
                                .AllowedSizes = Guid.Empty.ToString,
                                .AllwaysUrgent = False,
                                .ALTERNATIVES = Guid.Empty.ToString,
                                .DefaultServices = Guid.Empty.ToString,
                                .COLOR = "",
                                .MainServiceUnit = Units.Meter,
                                .MAX_HEIGTH = 0,
                                .MAX_WIDTH = 0,
                                .MIN_HEIGTH = 0,
                                .MIN_WIDTH = 0,
                                .MIN_QNT = 0,
                                .PricePerSize = False,
                                .ShowInPopup = True,
                                .PreInvoiced = False,
                                .UpdatePriority = -1,
                                .PendingIssues = False,
                                .Created = Today,
                                .Updated = Today
                                })
                            ' Counter 3; under CarpetCleaning this description has counter 4.
                            .Add(New Categorie With {
                                .OID = IntToGuid(3),
                                .Counter = 3,
                                .CODE = "003",
                                .DESCRIPTION = "ΦΛΟΚΑΤΗ",
                                .ENABLED = True,
                                .SORT = 1,
                                .CategoryType = CategoryTypes.Carpet,
                                .AllowedQualities = Guid.Empty.ToString,
                                .AllowedServices = Guid.Empty.ToString,
                                .AllowedSizes = Guid.Empty.ToString,
                                .AllwaysUrgent = False,
                                .ALTERNATIVES = Guid.Empty.ToString,
                                .DefaultServices = Guid.Empty.ToString,
                                .COLOR = "",
                                .MainServiceUnit = Units.Meter,
                                .MAX_HEIGTH = 0,
                                .MAX_WIDTH = 0,
                                .MIN_HEIGTH = 0,
                                .MIN_WIDTH = 0,
                                .MIN_QNT = 0,
                                .PricePerSize = False,
                                .ShowInPopup = True,
                                .PreInvoiced = False,
                                .UpdatePriority = -1,
                                .PendingIssues = False,
                                .Created = Today,
                                .Updated = Today
                                })
                            ' Counter 4; under CarpetCleaning this description has counter 5.
                            .Add(New Categorie With {
                                .OID = IntToGuid(4),
                                .Counter = 4,
                                .CODE = "004",
                                .DESCRIPTION = "ΠΑΠΛΩΜΑ",
                                .ENABLED = True,
                                .SORT = 1,
                                .CategoryType = CategoryTypes.Carpet,
                                .AllowedQualities = Guid.Empty.ToString,
                                .AllowedServices = Guid.Empty.ToString,
                                .AllowedSizes = Guid.Empty.ToString,
                                .AllwaysUrgent = False,
                                .ALTERNATIVES = Guid.Empty.ToString,
                                .DefaultServices = Guid.Empty.ToString,
                                .COLOR = "",
                                .MainServiceUnit = Units.Meter,
                                .MAX_HEIGTH = 0,
                                .MAX_WIDTH = 0,
                                .MIN_HEIGTH = 0,
                                .MIN_WIDTH = 0,
                                .MIN_QNT = 0,
                                .PricePerSize = False,
                                .ShowInPopup = True,
                                .PreInvoiced = False,
                                .UpdatePriority = -1,
                                .PendingIssues = False,
                                .Created = Today,
                                .Updated = Today
                                })
                            ' Counter 5, the last DryClening entry; a new entry would take counter
                            ' 6.
                            .Add(New Categorie With {
                                .OID = IntToGuid(5),
                                .Counter = 5,
                                .CODE = "005",
                                .DESCRIPTION = "ΚΟΥΒΕΡΤΑ",
                                .ENABLED = True,
                                .SORT = 1,
                                .CategoryType = CategoryTypes.Carpet,
                                .AllowedQualities = Guid.Empty.ToString,
                                .AllowedServices = Guid.Empty.ToString,
                                .AllowedSizes = Guid.Empty.ToString,
                                .AllwaysUrgent = False,
                                .ALTERNATIVES = Guid.Empty.ToString,
                                .DefaultServices = Guid.Empty.ToString,
                                .COLOR = "",
                                .MainServiceUnit = Units.Meter,
                                .MAX_HEIGTH = 0,
                                .MAX_WIDTH = 0,
                                .MIN_HEIGTH = 0,
                                .MIN_WIDTH = 0,
                                .MIN_QNT = 0,
                                .PricePerSize = False,
                                .ShowInPopup = True,
                                .PreInvoiced = False,
                                .UpdatePriority = -1,
                                .PendingIssues = False,
                                .Created = Today,
                                .Updated = Today
                                })
                        End With
                End Select
            End If
            ' Returns the cached reference, so changes made by one caller are seen by every later
            ' reader.
            Return _categories
        End Get
    End Property

    ''' <summary>
    ''' Stays Nothing until the first read of Sizes; after that it holds the cached list.
    ''' </summary>
    Dim _sizes As List(Of Size)
    ''' <summary>
    ''' Builds fifteen size records from the array below, independent of the schema, and caches
    ''' them.
    ''' </summary>
    Public ReadOnly Property Sizes As List(Of Size)
        Get
            ' Same lazy check as Categories; the list is built only on the first read.
            If Equals(_sizes, Nothing) Then
                ' The position in this array drives Counter, CODE, SORT and OID. Inserting an
                ' entry in the middle renumbers every entry after it and changes their OIDs, so
                ' new entries belong at the end if existing identifiers must hold.
                Dim codes = {"Αδιάφορο", "Πολύ μικρό", "Μικρό", "Μεσαίο", "Μεγάλο", "Πολύ μεγάλο", "Διάδρομος", "Πατάκι", "Μονό", "Διπλό", "Υπέρδιπλο", "Κοντό", "Μεσάτο", "Μακρύ", "Παδικό"}
                _sizes = New List(Of Size)
                With _sizes
                    For Each Code In codes
                        ' IndexOf returns the first match, which equals the loop position only
                        ' while all strings are distinct. A repeated string would get the earlier
                        ' index, so two records would share an OID, Counter and CODE.
                        Dim index As Integer = codes.ToList.IndexOf(Code)
                        Dim NewSize As New Size
                        With NewSize
                            ' For example, "Μεσαίο" sits at position 3, giving OID
                            ' 00000003-0000-0000-0000-000000000000, Counter 3, CODE "003" and SORT
                            ' 3.
                            .OID = IntToGuid(index)
                            .Counter = index
                            ' The "000" format pads to at least three digits, so the last entry,
                            ' at position 14, gets CODE "014".
                            .CODE = index.ToString("000")
                            .DESCRIPTION = Code
                            ' CShort cannot overflow here because the highest index is 14.
                            .SORT = CShort(index)
                            ' Every size is marked as affecting price and requiring dimensions;
                            ' the array gives no way to vary these per entry.
                            .AffectsPrice = True
                            ' Sizes leave COLOR as Nothing, while categories set an empty string,
                            ' so code reading COLOR from either list must handle both.
                            .COLOR = Nothing
                            .ENABLED = True
                            ' Date.Now includes the time of day, unlike the Today used for
                            ' categories. Created and Updated each read the clock separately, so
                            ' they can differ slightly.
                            .Created = Date.Now
                            .RequiresDims = True
                            .Updated = Date.Now
                        End With
                        ' Records are added in array order, so each record's position in the list
                        ' equals its Counter.
                        .Add(NewSize)
                    Next
                End With
            End If
            ' Returns the cached reference; callers share one mutable list for the life of this
            ' instance.
            Return _sizes
        End Get
    End Property

End Class
