Imports System.Runtime.Serialization

''' <summary>
''' Data-contract record for a stored e-mail account, the type of AlgoBoxLog.Terminal.
''' </summary>
<DataContract()>
Public Class EmailAccount
End Class
