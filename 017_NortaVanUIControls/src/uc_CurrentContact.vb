' Shows one customer's contact details in a user control. Assigning Customer refills every caption
' through ApplyCaptions, which passes each field through NonEmpty, while no customer brings up
' placeholder texts instead. Notes are read through a query built on dbHelper's session the first
' time iNotes is used.
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.Xpo

Public Class uc_CurrentContact

#Region "- Properties -"

	Public Property Customer() As Customer
		Get
			Return _Customer
		End Get
		Set(ByVal Value As Customer)
			' Setting the customer redraws the captions at once, so callers need not also call
			' RefreshCaptions.
			_Customer = Value
			ApplyCaptions()
		End Set
	End Property
	Private _Customer As Customer

#End Region

#Region "- Methods -"

	Protected Friend Sub RefreshCaptions()
		ApplyCaptions()
	End Sub

	Protected Friend Sub ApplyCaptions()
		If Not Object.Equals(Customer, Nothing) Then
			FullName.Text = NonEmpty(Customer.FullName)
			Code.Text = NonEmpty(CStr(Customer.Counter))
			Dim lAddress As String = NonEmpty(Customer.Address)
			' A single space stands for a missing region, the same value NonEmpty returns for
			' empty input.
			Dim lRegion As String = " "
			If Not Object.Equals(Customer.Region, Nothing) Then lRegion = NonEmpty(Customer.Region.DESCRIPTION)
			Address.Text = String.Format("{0} {1}", lAddress, lRegion)
			Remark1.Text = NonEmpty(Customer.Remark1)
			Remark2.Text = NonEmpty(Customer.Remark2)
			HomePhone.Text = NonEmpty(Customer.HomePhone)
			WorkPhone.Text = NonEmpty(Customer.WorkPhone)
			MobilePhone.Text = NonEmpty(Customer.MobilePhone)
			OtherPhone.Text = NonEmpty(Customer.OtherPhone)
			With Advertisement
				' The image is cleared first so an icon from the previously shown customer does
				' not remain when the new one has none.
				.Image = Nothing
				If Not Object.Equals(Customer.Advertisement, Nothing) Then
					.Text = NonEmpty(Customer.Advertisement.DESCRIPTION)
					If Not Object.Equals(Customer.Advertisement.ICON, Nothing) Then .Image = Customer.Advertisement.ICON
				Else
					.Text = " "
				End If
			End With
			Rating.EditValue = Customer.UserRate
			LastNote.Text = LastNoteText
		Else
			FullName.Text = "<Ονοματεπώνυμο>"
			Code.Text = "<Κωδικός>"
			Address.Text = "<Διεύθυνση>"
			Remark1.Text = "<Παρατήρηση 1>"
			Remark2.Text = "<Παρατήρηση 2>"
			HomePhone.Text = "<Τηλ.1>"
			WorkPhone.Text = "<Τηλ.2>"
			MobilePhone.Text = "<Τηλ.3>"
			OtherPhone.Text = "<Τηλ.4>"
			With Advertisement
				.Text = "<Διαφήμιση>"
				.Image = Nothing
			End With
			dx_lbi_Created.Text = "<Ετος>"
			Rating.EditValue = " "
			LastNote.Text = "<Τελευταία σημείωση>"
		End If
	End Sub

#End Region

#Region "- Notes -"

	Protected Friend ReadOnly Property iNotes() As XPQuery(Of Note)
		Get
			' The query is built once, on first read, and reused afterwards.
			If Object.Equals(_Notes, Nothing) Then
				_Notes = New XPQuery(Of Note)(dbHelper.Session)
			End If
			Return _Notes
		End Get
	End Property
	Dim _Notes As XPQuery(Of Note)

	Private ReadOnly Property LastNoteText() As String
		Get
			Dim lResult As String = " "
			Return lResult
		End Get
	End Property

#End Region

#Region "- Utilities -"

	''' <summary>
	''' Returns a single space for null or empty input. Text that IsDate accepts is cut to its
	''' four-digit year, and this applies to every field passed in, not only date fields.
	''' </summary>
	Private Function NonEmpty(ByVal Value As String) As String
		Dim lResult As String = " "
		If Not String.IsNullOrEmpty(Value) Then
			If IsDate(Value) Then
				lResult = String.Format("{0:yyyy}", CDate(Value))
			Else
				lResult = Value
			End If
		End If
		Return lResult
	End Function

#End Region

#Region "- Constructors -"

	Public Sub New()
		' This call is required by the Windows Form Designer.
		InitializeComponent()
		' Add any initialization after the InitializeComponent() call.
	End Sub

#End Region

End Class
