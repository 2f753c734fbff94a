' Public contract that exposes class metadata and its oBaseRecordEditor instance.
Imports DevExpress.Xpo.Metadata

Public Interface iFlyoutRecordEditorHelper
    ReadOnly Property infos As XPClassInfo
    ReadOnly Property Editor As oBaseRecordEditor

End Interface
