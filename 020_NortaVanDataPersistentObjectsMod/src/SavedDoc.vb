' SavedDoc stores a File in SavedDocs together with the XtraPrinting ExportFormat it was saved in.
' OptimisticLocking(False) turns off XPO's concurrency check, so competing saves overwrite each
' other rather than fail.
Imports DevExpress.Xpo
Imports DevExpress.XtraPrinting

<Persistent("SavedDocs"), OptimisticLocking(False)>
Public Class SavedDoc
	Inherits File

    Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub

	Private fFormat As DevExpress.XtraPrinting.ExportFormat
	Public Property Format() As DevExpress.XtraPrinting.ExportFormat
		Get
			Return Me.fFormat
		End Get
		Set(ByVal value As DevExpress.XtraPrinting.ExportFormat)
			SetPropertyValue(Of DevExpress.XtraPrinting.ExportFormat)("Format", Me.fFormat, value)
		End Set
	End Property

End Class
