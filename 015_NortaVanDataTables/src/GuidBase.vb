' Abstract data-contract root for records keyed by a Guid OID, with a Long counter and Created and
' Updated dates, all serialized as data members.
Imports NortaVan.Core.General
Imports DevExpress.Xpo


<Runtime.Serialization.DataContract()> _
Public MustInherit Class GuidBase

  <Runtime.Serialization.DataMember()> _
  Property OID As Guid

  <Runtime.Serialization.DataMember()> _
  Property Counter As Long

  <Runtime.Serialization.DataMember()> _
  Property Created As Date

  <Runtime.Serialization.DataMember()> _
  Property Updated As Date

End Class
