' Stand-in for the FastColoredTextBox control (not served): a plain multi-line text box that keeps the chosen language.
Imports System.Windows.Forms

Namespace FastColoredTextBoxNS

    Public Enum Language
        Custom
        CSharp
        VB
        HTML
        XML
        SQL
        PHP
        JS
        Lua
        JSON
    End Enum

    Public Class FastColoredTextBox
        Inherits TextBox

        Public Sub New()
            Multiline = True
            ScrollBars = ScrollBars.Both
            Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericMonospace, 9.75!)
        End Sub

        Public Property Language As Language
    End Class

End Namespace
