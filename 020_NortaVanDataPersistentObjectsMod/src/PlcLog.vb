' Persists one log entry in the "PlcLogs" table, extending Log with a flat set of string
' properties, each named R or DR followed by a number and each stored in its own column. All of
' them share one pattern: a private field read by the getter and written by the setter through
' SetPropertyValue under the property's name. No value is converted or checked, so whatever text
' is assigned is stored as it is, and readers must parse numbers themselves.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
<Persistent("PlcLogs")>
Public Class PlcLog
    Inherits Log

    ''' <summary>
    ''' This field has no Size attribute, so each R and DR column gets XPO's default string length
    ''' of 100, and longer text must fit within it.
    ''' </summary>
    Private fR0 As String
    ''' <summary>
    ''' Nothing validates the text: Nothing, empty and non-numeric strings are all stored exactly as
    ''' given.
    ''' </summary>
    Public Property R0 As String
        Get
            Return fR0
        End Get
        Set(value As String)
            ' Passing fR0 ByRef lets SetPropertyValue compare the old and new text and write the
            ' field in one call. The literal "R0" must stay identical to the property name.
            SetPropertyValue(Of String)("R0", fR0, value)
        End Set
    End Property

    Private fR1 As String
    Public Property R1 As String
        Get
            Return fR1
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R1", fR1, value)
        End Set
    End Property

    Private fR2 As String
    Public Property R2 As String
        Get
            Return fR2
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R2", fR2, value)
        End Set
    End Property

    Private fR3 As String
    Public Property R3 As String
        Get
            Return fR3
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R3", fR3, value)
        End Set
    End Property

    Private fR4 As String
    Public Property R4 As String
        Get
            Return fR4
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R4", fR4, value)
        End Set
    End Property

    Private fR5 As String
    Public Property R5 As String
        Get
            Return fR5
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R5", fR5, value)
        End Set
    End Property

    Private fR6 As String
    Public Property R6 As String
        Get
            Return fR6
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R6", fR6, value)
        End Set
    End Property

    Private fR7 As String
    Public Property R7 As String
        Get
            Return fR7
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R7", fR7, value)
        End Set
    End Property

    Private fR8 As String
    Public Property R8 As String
        Get
            Return fR8
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R8", fR8, value)
        End Set
    End Property

    Private fR9 As String
    Public Property R9 As String
        Get
            Return fR9
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R9", fR9, value)
        End Set
    End Property

    ''' <summary>
    ''' The two-digit R names follow the same pattern. The string literal and the property name must
    ''' change together, or the change is raised under a name that does not exist.
    ''' </summary>
    Private fR10 As String
    Public Property R10 As String
        Get
            Return fR10
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R10", fR10, value)
        End Set
    End Property

    Private fR11 As String
    Public Property R11 As String
        Get
            Return fR11
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R11", fR11, value)
        End Set
    End Property

    Private fR12 As String
    Public Property R12 As String
        Get
            Return fR12
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R12", fR12, value)
        End Set
    End Property

    Private fR13 As String
    Public Property R13 As String
        Get
            Return fR13
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R13", fR13, value)
        End Set
    End Property

    Private fR14 As String
    Public Property R14 As String
        Get
            Return fR14
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R14", fR14, value)
        End Set
    End Property

    Private fR15 As String
    Public Property R15 As String
        Get
            Return fR15
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R15", fR15, value)
        End Set
    End Property

    Private fR16 As String
    Public Property R16 As String
        Get
            Return fR16
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R16", fR16, value)
        End Set
    End Property

    Private fR17 As String
    Public Property R17 As String
        Get
            Return fR17
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R17", fR17, value)
        End Set
    End Property

    Private fR18 As String
    Public Property R18 As String
        Get
            Return fR18
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R18", fR18, value)
        End Set
    End Property

    Private fR19 As String
    Public Property R19 As String
        Get
            Return fR19
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R19", fR19, value)
        End Set
    End Property

    Private fR20 As String
    Public Property R20 As String
        Get
            Return fR20
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R20", fR20, value)
        End Set
    End Property

    Private fR21 As String
    Public Property R21 As String
        Get
            Return fR21
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R21", fR21, value)
        End Set
    End Property

    Private fR22 As String
    Public Property R22 As String
        Get
            Return fR22
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R22", fR22, value)
        End Set
    End Property

    Private fR23 As String
    Public Property R23 As String
        Get
            Return fR23
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R23", fR23, value)
        End Set
    End Property

    ''' <summary>
    ''' Each property name doubles as its column name. Renaming one of these properties therefore
    ''' points it at a new column and leaves the stored values behind, unless a Persistent attribute
    ''' keeps the old column name.
    ''' </summary>
    Private fR25 As String
    Public Property R25 As String
        Get
            Return fR25
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R25", fR25, value)
        End Set
    End Property

    Private fR26 As String
    Public Property R26 As String
        Get
            Return fR26
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R26", fR26, value)
        End Set
    End Property

    Private fR27 As String
    Public Property R27 As String
        Get
            Return fR27
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R27", fR27, value)
        End Set
    End Property

    Private fR28 As String
    Public Property R28 As String
        Get
            Return fR28
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("R28", fR28, value)
        End Set
    End Property

    ''' <summary>
    ''' The DR properties use the same string pattern as the R ones. Only their names tell their
    ''' columns apart, and no code here relates a DR value to an R value.
    ''' </summary>
    Private fDR11 As String
    Public Property DR11 As String
        Get
            Return fDR11
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DR11", fDR11, value)
        End Set
    End Property

    Private fDR26 As String
    Public Property DR26 As String
        Get
            Return fDR26
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DR26", fDR26, value)
        End Set
    End Property

    Private fDR52 As String
    Public Property DR52 As String
        Get
            Return fDR52
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DR52", fDR52, value)
        End Set
    End Property

    Private fDR684 As String
    Public Property DR684 As String
        Get
            Return fDR684
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DR684", fDR684, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO builds and loads log entries through this Session constructor.
    ''' </summary>
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' This runs only for entries created in code and pre-fills nothing, so every R and DR value
    ''' starts as Nothing until it is assigned.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
