#Region "Options"

Option Strict On
Option Explicit On
Option Infer Off

#End Region

#Region "Imports"

Imports DevExpress.Mvvm.Native
Imports DevExpress.Printing.Core.Native
Imports DevExpress.Utils.About
Imports DevExpress.Utils.CodedUISupport
Imports DevExpress.Utils.CodedUISupport.Drag
Imports DevExpress.Utils.CodedUISupport.Map
Imports DevExpress.Utils.CodedUISupport.TreeMap
Imports DevExpress.XtraDataLayout
Imports DevExpress.XtraEditors
Imports NortaVan.Core.General
Imports NortaVan.Core.General.MyData
Imports NortaVan.Core.General.Constants
Imports NortaVan.Core.General.Enumerations
Imports NortaVan.Core.General.Exceptions
Imports NortaVan.Core.Resources.Images
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Utils.MyData
Imports NortaVan.Utils.Viva
Imports NortaVan.Data.Controler
Imports NortaVan.Data.Orbit

#End Region

Namespace Helpers.EditorPageHelpers
    Partial Public Class Deliveries
        Inherits EditorPageHelper

    End Class
End Namespace
