' Declares an empty CarpetCalcs class that has no members or logic of its own.
Imports DevExpress.XtraEditors
Imports NortaVan.Core
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.Data

Public Class CarpetCalcs

End Class
