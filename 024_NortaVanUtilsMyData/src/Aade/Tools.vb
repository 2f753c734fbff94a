Namespace Aade

    Public Module Tools

        ''' <summary>
        ''' The counterpart's name on an AADE document: the customer's firm, else the person's full name.
        ''' </summary>
        Public Function CounterPartName(Row As Data.PersistentObjects.Model.Invoice) As String
            Return If(String.IsNullOrWhiteSpace(Row.ACCEPTER.Firm), Row.ACCEPTER.FullName, Row.ACCEPTER.Firm).Trim
        End Function

    End Module

End Namespace
