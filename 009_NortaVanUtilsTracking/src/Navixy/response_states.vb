' Plain data classes that mirror a tracking-state response. response_states holds a success flag,
' lists of blocked and not-found ids, and a dictionary of per-source state records keyed by
' integer. Each state record nests GPS, GSM and hardware-key records, and most readings carry
' their own update time, so the freshness of each value is kept separately. The classes hold no
' logic, and callers read and fill the members directly.
Namespace Navixy
Public Class response_states
    Public user_time As Date

    Public Property states As Dictionary(Of Integer, response_data_state_source)
    Public Property success As Boolean

    Public Property blocked As List(Of Integer)
    Public Property not_found As List(Of Integer)
End Class

''' <summary>
''' Pairs an integer name with a state record, the same shape as one entry of the states dictionary.
''' </summary>
Public Class response_name_value
    Public Property name As Integer
    Public Property value As response_data_state_source
End Class


<Serializable()> Public Class response_data_state_source
    Public Property source_id As Integer

    Public Property gps As response_data_gps_source
    Public Property connection_status As connection_status

    Public Property movement_status As movement_status
    Public Property movement_status_update As Date

    Public Property ignition As Boolean
    Public Property ignition_update As Date

    Public Property gsm As response_data_gsm_source
    Public Property last_update As Date

    Public Property battery_level As Integer
    Public Property battery_update As Date

    ''' <summary>
    ''' One update time covers the whole inputs array, not each element, and the same holds for
    ''' outputs.
    ''' </summary>
    Public Property inputs As Boolean()
    Public Property inputs_update As Date

    Public Property outputs As Boolean()
    Public Property outputs_update As Date

    Public Property additional As response_data_additional_source

    Public Property actual_track_update As Date
End Class

''' <summary>
''' Backed by Short, so a number outside 0 to 5 still converts but matches no named member; an unset
''' field reads as signal_lost.
''' </summary>
Public Enum connection_status As Short
    signal_lost = 0

    just_registered = 1
    just_replaced = 2

    offline = 3
    idle = 4

    active = 5
End Enum

''' <summary>
''' Integer-backed with moving as 0, so an unset movement_status reads as moving.
''' </summary>
Public Enum movement_status
    moving = 0
    stopped = 1
    parked = 2
End Enum
Public Class response_data_additional_source
    Public Property hardware_key As response_data_hardware_key_source
End Class

Public Class response_data_hardware_key_source
    Public Property value As Integer
    Public Property updated As Date
End Class

<Serializable()> Public Class response_data_gps_source
    Public Property updated As Date
    Public Property signal_level As Integer

    Public Property location As location

    Public Property heading As Integer
    Public Property speed As Integer
    Public Property alt As Integer

    Public Property precision As Integer
    Public Property gsm_lbs As Boolean
End Class

Public Class location
    ''' <summary>
    ''' Single keeps about seven significant digits, so near 100 degrees the steps between values
    ''' are on the order of 0.00001.
    ''' </summary>
    Public Property lat As Single
    Public Property lng As Single
End Class

Public Class response_data_gsm_source
    Public Property updated As Date
    Public Property signal_level As Integer

    Public Property network_name As String
    Public Property roaming As Boolean
End Class
End Namespace
