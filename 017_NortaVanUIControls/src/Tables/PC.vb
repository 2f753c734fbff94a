Imports System.Runtime.Serialization

Namespace Tables

    ''' <summary>
    ''' A workstation, as the call log, PC roll and system task records carry it: a device with no
    ''' members of its own in this form.
    ''' </summary>
    <DataContract>
    Public Class PC
        Inherits Device
    End Class

End Namespace
