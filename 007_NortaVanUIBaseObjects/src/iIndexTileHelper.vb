' Contract for objects that expose only their XPO class metadata.
Imports DevExpress.Xpo.Metadata
Public Interface iIndexTileHelper
	ReadOnly Property infos As XPClassInfo
End Interface
