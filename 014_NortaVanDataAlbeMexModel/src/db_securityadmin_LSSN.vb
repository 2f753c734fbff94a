Imports DevExpress.Xpo

''' <summary>
''' The dot separates the db_securityadmin schema from the LSSN table, which a class name cannot
''' express.
''' </summary>
<Persistent("db_securityadmin.LSSN")> _
Public Class db_securityadmin_LSSN
	Inherits XPLiteObject

	Private fLSSN_ID As Long
	''' <summary>
	''' Key() without True means XPO does not generate this Long key. Each new object needs a unique
	''' value before saving.
	''' </summary>
	<Key()> _
	Public Property LSSN_ID As Long
		Get
			Return fLSSN_ID
		End Get
		Set(value As Long)
			SetPropertyValue(Of Long)("LSSN_ID", fLSSN_ID, value)
		End Set
	End Property

	Private fLSSN_CD As Date
	Public Property LSSN_CD As Date
		Get
			Return fLSSN_CD
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("LSSN_CD", fLSSN_CD, value)
		End Set
	End Property

	Public Sub New(session As Session)
		MyBase.New(session)
		' This constructor is used when an object is loaded from a persistent storage.
		' Do not place any code here.

	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
		' Place here your initialization code.

	End Sub
End Class
