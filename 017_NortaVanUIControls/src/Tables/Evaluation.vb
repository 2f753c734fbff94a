' Declares no members of its own, so its serialized shape is exactly what Auxiliary provides,
' exposed as a data contract under this type's name.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.Runtime.Serialization

Imports DevExpress.Xpo

Imports NortaVan.Licensing.KeyBuyer
Imports NortaVan.UI.Controls.TableOperations
Imports NortaVan.Core.General
Imports NortaVan.UI.Controls.VisualOperations

Namespace Tables

    <Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <DataContract>
    Public Class Evaluation
        Inherits Auxiliary

    End Class

End Namespace
