' Contract that pairs class metadata with an oIndex and its GridView.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo.Metadata

Public Interface iIndexHelper
	ReadOnly Property infos As XPClassInfo
	ReadOnly Property Index As oIndex
	ReadOnly Property View As GridView
End Interface
