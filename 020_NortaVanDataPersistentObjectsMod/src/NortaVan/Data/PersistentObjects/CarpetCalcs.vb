' Declares CarpetCalcs, which has no members of its own.
Imports NortaVan.Data.PersistentObjects.Model
Namespace Global.NortaVan.Data.PersistentObjects
Public Class CarpetCalcs

End Class

End Namespace
