' Extends Auxiliary with the settings for one fiscal printer: connection port, file directory and
' file checking, the AutoZ flag with its zTime, and virtual or test operation.
Imports System.Runtime.Serialization

Namespace Tables

        <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
        <DataContract>
        Public Class FiscalPrinter
            Inherits Auxiliary

            <DataMember>
            Public Property Port As String
            <DataMember>
            Public Property Directory As String
            <DataMember>
            Public Property CheckFiles As Boolean
            <DataMember>
            Public Property AutoZ As Boolean
			<DataMember>
			Public Property FiscalPrinterType As FiscalPrinter
            <DataMember>
            Public Property zTime As Date
            <DataMember>
            Public Property UseVirtualPrinter As Boolean
            <DataMember>
            Public Property TestMode As Boolean

		End Class

End Namespace
