' Serializable record type whose only data member is an Int64 OID.
Imports System.Runtime.Serialization


<DataContract()> _
Public Class IntBase

  <DataMember()> _
  Public Property OID As Int64

End Class
