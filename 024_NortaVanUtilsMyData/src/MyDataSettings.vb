' Checks income classifications and codes against the combinations allowed per invoice type in the
' shared Pairs collection. DocumentPairs narrows Pairs to one type, and both Compare functions use
' it, returning True when the data holds anything that type does not allow.
Imports NortaVan.Core.General
Imports NortaVan.Core.General.MyData

Partial Public Class MyDataSettings

    ''' <summary>
    ''' Returns a new list, which is empty when no pair matches Type.
    ''' </summary>
    Public Shared Function DocumentPairs(Type As invoiceType) As List(Of MyDataPairs)

        Dim typePairs As New List(Of MyDataPairs)
        typePairs = Pairs.Where(Function(o) o.invoiceType = Type).Select(Function(o) o).ToList
        Return typePairs
    End Function


    ''' <summary>
    ''' Except acts as a set difference, so duplicates collapse: allowed {A} and Data {A, A, B} give
    ''' {B}, count 1, and True. Empty Data gives False, and a type with no pairs makes any non-empty
    ''' Data True.
    ''' </summary>
    Public Shared Function CompareIncomeClassification(Type As invoiceType, Data As List(Of incomeClassification)) As Boolean
        Dim List As List(Of incomeClassification) = Data
        Dim typePairs As List(Of MyData.MyDataSettings.MyDataPairs) = DocumentPairs(Type)
        Dim count As Integer = (List.Except(typePairs.Select(Function(l) l.incomeClassification))).Count

        Return count > 0
    End Function

    Public Shared Function CompareIncomeClassificationCodes(Type As invoiceType, Data As List(Of incomeClassificationCodes)) As Boolean
        Dim List As List(Of incomeClassificationCodes) = Data
        Dim typePairs As List(Of MyData.MyDataSettings.MyDataPairs) = DocumentPairs(Type)
        ' SelectMany merges the code arrays of all the type's pairs, so a code allowed under one
        ' classification also passes with another classification of the same type.
        Dim count As Integer = (List.Except(typePairs.SelectMany(Function(l) l.incomeClassificationCodes.Distinct))).Count

        Return count > 0
    End Function


    Private Shared _Combinations As Dictionary(Of invoiceType, KeyValuePair(Of incomeClassification, incomeClassificationCodes()))
    Private Shared _Pairs As List(Of MyDataPairs)

    ''' <summary>
    ''' Holds one allowed combination; its fields are set only in the constructor and exposed
    ''' read-only.
    ''' </summary>
    Public Class MyDataPairs
        Private _invoiceType As invoiceType
        Private _incomeClassification As incomeClassification
        Private _incomeClassificationCodes As incomeClassificationCodes()

        Public Sub New(ByVal typeValue As invoiceType, ByVal classification As incomeClassification, ByVal codes As incomeClassificationCodes())
            _invoiceType = typeValue
            _incomeClassification = classification
            _incomeClassificationCodes = codes
        End Sub

        Public ReadOnly Property invoiceType As invoiceType
            Get
                Return _invoiceType
            End Get
        End Property

        Public ReadOnly Property incomeClassification As incomeClassification
            Get
                Return _incomeClassification
            End Get
        End Property

        ''' <summary>
        ''' Returns the array given to the constructor, so element changes made by any holder show
        ''' through this pair.
        ''' </summary>
        Public ReadOnly Property incomeClassificationCodes As incomeClassificationCodes()
            Get
                Return _incomeClassificationCodes
            End Get
        End Property
    End Class
End Class
