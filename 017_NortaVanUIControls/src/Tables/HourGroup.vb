' Extends Auxiliary with a Start to Finish time span and a ForeColor kept as a string, whose
' format the class does not check.
Imports System.Runtime.Serialization


Namespace Tables
        <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
        <DataContract>
        Public Class HourGroup : Inherits Auxiliary

            <DataMember>
            Public Property Start As Date
            <DataMember>
            Public Property Finish As Date
            <DataMember>
            Public Property ForeColor As String

        End Class
End Namespace
