' Holds a single-tracker state reply, which Helper.State deserializes from JSON.
Namespace Navixy
<Serializable>
Public Class response_state
    Public user_time As DateTime
    Public Property state As response_data_state_source
    Public Property success As Boolean
End Class
End Namespace
