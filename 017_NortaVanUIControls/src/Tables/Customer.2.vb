' Holds one customer record as a set of serializable properties: code and name, one address, phone
' and tax numbers, salesperson, price list, branch and warehouse defaults, import and export
' stamps, and payment statistics. The class is Partial, so these members join whatever the other
' declarations of Customer provide. Every property carries DataMember, so each one takes part in
' data-contract serialization of the type.
Imports System.Runtime.Serialization
Namespace Tables

		Partial Public Class Customer
            <DataMember>
            Public Property CardCode As String
            <DataMember>
			Public Property CardName As String
            <DataMember>
			Public Property AddressName As String
            <DataMember>
            Public Property StreetNo As String
            <DataMember>
            Public Property Street As String
            <DataMember>
            Public Property ZipCode As String
            <DataMember>
            Public Property City As String
            <DataMember>
            Public Property State As String
            <DataMember>
            Public Property Country As String
            <DataMember>
            Public Property County As String
            <DataMember>
            Public Property Phone As String
            <DataMember>
            Public Property Phone2 As String
            <DataMember>
            Public Property TaxId As String
            <DataMember>
            Public Property RegNumbers As String
            <DataMember>
            Public Property ContactPerson As String
            ''' <summary>
            ''' The integer code and its name are stored side by side, and nothing here keeps the
            ''' two in step; an unset Integer code reads as 0, not as absent.
            ''' </summary>
            <DataMember>
            Public Property SlpCode As Integer
            <DataMember>
            Public Property SlpName As String
            <DataMember>
            Public Property VatLiable As String
            <DataMember>
            Public Property Prompt1 As String
            <DataMember>
            Public Property Prompt2 As String
            <DataMember>
            Public Property Prompt3 As String
            <DataMember>
            Public Property ListNum As Integer
            <DataMember>
			Public Property DefaultBranch As String
            <DataMember>
            Public Property WhsCode As Integer
            <DataMember>
            Public Property WhsName As String
            <DataMember>
            Public Property Sequence As Integer
            ''' <summary>
            ''' Nullable, so a customer without a ClientId holds null rather than 0.
            ''' </summary>
            <DataMember>
            Public Property ClientId As Long?
            <DataMember>
            Public Property ImportStamp As String
            <DataMember>
            Public Property ExportStamp As String
			<DataMember>
			Public Property Category As String
            <DataMember>
            Public Property BillToState As Integer
            <DataMember>
            Public Property validFor As String
            <DataMember>
            Public Property frozenFor As String
            ''' <summary>
            ''' These payment figures are all nullable: null means no value, which stays distinct
            ''' from False or from a 0 percent or 0 day figure.
            ''' </summary>
            <DataMember>
            Public Property IsPremiumPayer As Boolean?
            <DataMember>
            Public Property CreditPercent As Decimal?
            <DataMember>
            Public Property ReceiptsPercent As Decimal?
            <DataMember>
            Public Property AvgDaysToPay As Integer?
            <DataMember>
            Public Property DocumentsPercent As Decimal?
		End Class

End Namespace
