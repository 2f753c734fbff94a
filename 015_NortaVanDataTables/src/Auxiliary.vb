' Abstract data-contract base that adds a code, description, color, enabled flag and sort value to
' the identity and timestamp fields inherited from GuidBase.
Imports NortaVan.Core.General
Imports DevExpress.Xpo


<Runtime.Serialization.DataContract()> _
Public MustInherit Class Auxiliary
  Inherits GuidBase

  <Runtime.Serialization.DataMember()> _
  Property CODE As String

  <Runtime.Serialization.DataMember()> _
  Property DESCRIPTION As String

  <Runtime.Serialization.DataMember()> _
  Property COLOR As String

  <Runtime.Serialization.DataMember()> _
  Property ENABLED As Boolean

  ''' <summary>
  ''' Int16 keeps sort values within -32768 to 32767.
  ''' </summary>
  <Runtime.Serialization.DataMember()> _
  Property SORT As Int16

End Class
