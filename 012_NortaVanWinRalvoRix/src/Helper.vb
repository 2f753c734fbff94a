' Provides the program's shared, lazily created services: a one-second timer, an XPO session to
' the database, the collection of scanned carpets read through that session, and a late-bound
' FaconSvr.FaconServer object. Each property builds its object on first access and caches it in a
' shared field. InitializeServer opens the configured project on that server, connects, sets the
' initialized flag and restarts the timer. Session picks a local SQLite file or an MS SQL server
' from the DB_Online setting, and Carpets depends on Session.
Imports DevExpress.Utils
Imports DevExpress.Xpo

Public Class Helper
	Private Shared mTimer As Timer
	Private Shared mServer As Object
	Private Shared mBindingCarpets As XPCollection(Of Data.PersistentObjects.Model.ScannedCarpet)
	Private Shared mInitialized As Boolean
	Private Shared mSession As Session

	Public Shared ReadOnly Property Timer() As Timer
		Get
			' The timer is created on first use with a one-second interval but is not started
			' here. ChangeTimer starts it.
			If Object.Equals(mTimer, Nothing) Then
				mTimer = New Timer With {
					.Interval = 1000
				}
			End If

			Return mTimer
		End Get
	End Property

	''' <summary>
	''' Επιστρέφει δικό μας αντικείμενο για την καταχώρηση στην βάση δεδομένων
	''' </summary>
	''' <returns></returns>
	Public Shared ReadOnly Property Session As Session
		Get
			Dim connect As Boolean = True

			' If connecting fails, mSession stays Nothing and the property returns Nothing, so the
			' next read tries again.
			If mSession Is Nothing Then
				Dim FileBased As Boolean = My.Settings.DB_Online
				' FileBased holds DB_Online, so False selects the SQLite file and True selects the
				' MS SQL server.
				If FileBased = False Then
					'database is on a file
					Try
						' DB_Local is a full path (the file picker) or, as its default "\Data\Carpets.db", one under the program's folder.
						Dim file As String = If(My.Settings.DB_Local.StartsWith("\"), $"{Application.StartupPath}{My.Settings.DB_Local}", My.Settings.DB_Local)

						Dim connectionstring As String = Nothing
						connectionstring = DevExpress.Xpo.DB.SQLiteConnectionProvider.GetConnectionString(file)

						Dim datastore As IDataLayer = XpoDefault.GetDataLayer(connectionstring, DB.AutoCreateOption.DatabaseAndSchema)
						' mSession is assigned before UpdateSchema runs, so a schema error still
						' leaves the session cached after the message is shown.
						mSession = New Session(datastore)

						' Only the types in NonPersistentClasses have their tables checked and
						' created here.
						mSession.UpdateSchema(NonPersistentClasses)

					Catch ex As Exception
						UiHelper.ShowMessageBox("Σύνδεση με βάση δεδομένων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
					End Try
				Else
					' connect is always True, so this branch runs whenever DB_Online is set.
					If FileBased = connect Then
						Try
							Dim connectionstring As String = Nothing

							' An empty user name builds the connection string without a user name
							' and password. Otherwise both are included.
							If My.Settings.DB_UserName.Length = 0 Then
								connectionstring = DB.MSSqlConnectionProvider.GetConnectionString(My.Settings.DB_ServerName, My.Settings.DB_Database)
							Else
								connectionstring = DB.MSSqlConnectionProvider.GetConnectionString(My.Settings.DB_ServerName, My.Settings.DB_UserName, My.Settings.DB_Password, My.Settings.DB_Database)
							End If

							connectionstring = $"{connectionstring};Encrypt=False;TrustServerCertificate=False;"
							'errors: -> TrustServerCertificate=True - or Encrypt=Yes/No

							XpoDefault.DataLayer = XpoDefault.GetDataLayer(connectionstring, DB.AutoCreateOption.DatabaseAndSchema)
							mSession = New Session(XpoDefault.DataLayer)
							mSession.UpdateSchema()
						Catch ex As DevExpress.Xpo.Exceptions.SameTableNameException
							Debug.WriteLine(ex.Message)
						Catch ex As Exception
							UiHelper.ShowMessageBox("Σύνδεση με βάση δεδομένων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
						End Try
					End If
				End If
			End If

			Return mSession
		End Get
	End Property

	Public Shared ReadOnly Property Carpets() As XPCollection(Of Data.PersistentObjects.Model.ScannedCarpet)
		Get
			If Object.Equals(mBindingCarpets, Nothing) Then
				' Only carpets whose InputMethod is 3 are loaded. The collection is built once,
				' with whatever Session returns at that moment, and is kept for every later read.
				Dim strFilter As String = $"InputMethod=3"
				'αυτό είναι pre scanned CarpetImpl

				Dim filter As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(strFilter)

				mBindingCarpets = New XPCollection(Of Data.PersistentObjects.Model.ScannedCarpet)(Helper.Session, filter)
			End If

			Return mBindingCarpets
		End Get
	End Property

	Public Shared ReadOnly Property Server() As Object
		Get
			If Object.Equals(mServer, Nothing) Then
				' CreateObject starts the COM server by its ProgID, and every call made on the
				' object is late-bound.
				mServer = CreateObject("FaconSvr.FaconServer")
			End If

			Return mServer
		End Get
	End Property

	Public Shared Function InitializeServer() As Boolean
		Dim Initialized As Boolean = False

		' Application.OpenForms(0) must be a FrmMain, otherwise the cast throws before any message
		' is shown.
		If IO.File.Exists(My.Settings.FaconFile) = False Then
			DirectCast(Application.OpenForms(0), FrmMain).FlyMessage.Assign(MessageBoxIcon.Error, "Ελεγχος ύπαρξης αρχείου ρυθμίσεων", "Το αρχείο ρυθμίσεων δεν βρέθηκε", CType(3, DevExpress.Utils.Win.PopupToolWindowAnchor))
		Else
			Try
				' openproject runs before connect. If either call throws, mInitialized stays
				' False, the timer is not started, and the same file message is shown.
				Server.openproject(My.Settings.FaconFile)
				Server.connect()
				mInitialized = True
				ChangeTimer()
			Catch ex As Exception
				DirectCast(Application.OpenForms(0), FrmMain).FlyMessage.Assign(MessageBoxIcon.Error, "Ελεγχος ύπαρξης αρχείου ρυθμίσεων", "Το αρχείο ρυθμίσεων δεν βρέθηκε", CType(3, DevExpress.Utils.Win.PopupToolWindowAnchor))
			End Try
		End If

		Return Initialized
	End Function

	''' <summary>
	''' Stops the timer, sets the interval back to one second and starts it again, so calling this
	''' while it runs restarts the countdown. Reading Timer creates the timer if needed.
	''' </summary>
	Protected Friend Shared Sub ChangeTimer()
		Try
			Timer.Stop()
			Timer.Interval = 1000

			Timer.Start()
		Catch ex As Exception
			UiHelper.ShowMessageBox("Εκκίνηση χρονομέτρου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
		Finally
		End Try
	End Sub

	''' <summary>
	''' This is an instance property over the shared flag, so it needs a Helper instance. It turns
	''' True only after InitializeServer connects.
	''' </summary>
	Public ReadOnly Property IsServerInitialized() As Boolean
		Get
			Return mInitialized
		End Get
	End Property

    ''' <summary>
    ''' Holds the same 27 model types as NonPersistentClasses, except that the first entry is
    ''' ScannedCarpet instead of Carpet.
    ''' </summary>
    Private Shared PersistentClasses() As Type = {
GetType(Data.PersistentObjects.Model.ScannedCarpet),
GetType(Data.PersistentObjects.Model.Categorie),
GetType(Data.PersistentObjects.Model.Collaborator),
GetType(Data.PersistentObjects.Model.Customer),
GetType(Data.PersistentObjects.Model.Region),
GetType(Data.PersistentObjects.Model.City),
GetType(Data.PersistentObjects.Model.Municipality),
GetType(Data.PersistentObjects.Model.Sector),
GetType(Data.PersistentObjects.Model.Warehouse),
GetType(Data.PersistentObjects.Model.Pricelist),
GetType(Data.PersistentObjects.Model.Profession),
GetType(Data.PersistentObjects.Model.TaxOffice),
GetType(Data.PersistentObjects.Model.Floor),
GetType(Data.PersistentObjects.Model.Advertisement),
GetType(Data.PersistentObjects.Model.Bank),
GetType(Data.PersistentObjects.Model.Evaluation),
GetType(Data.PersistentObjects.Model.Invoice),
GetType(Data.PersistentObjects.Model.DocumentSerie),
GetType(Data.PersistentObjects.Model.DocumentType),
GetType(Data.PersistentObjects.Model.Branch),
GetType(Data.PersistentObjects.Model.Company),
GetType(Data.PersistentObjects.Model.Truck),
GetType(Data.PersistentObjects.Model.PaymentMethod),
GetType(Data.PersistentObjects.Model.Color),
GetType(Data.PersistentObjects.Model.Size),
GetType(Data.PersistentObjects.Model.Shelf),
GetType(Data.PersistentObjects.Model.Service)
}

    ''' <summary>
    ''' Passed to UpdateSchema in the SQLite branch of Session. The MS SQL branch calls UpdateSchema
    ''' with no type list.
    ''' </summary>
    Private Shared NonPersistentClasses() As Type = {
GetType(Data.PersistentObjects.Model.Carpet),
GetType(Data.PersistentObjects.Model.Categorie),
GetType(Data.PersistentObjects.Model.Collaborator),
GetType(Data.PersistentObjects.Model.Customer),
GetType(Data.PersistentObjects.Model.Region),
GetType(Data.PersistentObjects.Model.City),
GetType(Data.PersistentObjects.Model.Municipality),
GetType(Data.PersistentObjects.Model.Sector),
GetType(Data.PersistentObjects.Model.Warehouse),
GetType(Data.PersistentObjects.Model.Pricelist),
GetType(Data.PersistentObjects.Model.Profession),
GetType(Data.PersistentObjects.Model.TaxOffice),
GetType(Data.PersistentObjects.Model.Floor),
GetType(Data.PersistentObjects.Model.Advertisement),
GetType(Data.PersistentObjects.Model.Bank),
GetType(Data.PersistentObjects.Model.Evaluation),
GetType(Data.PersistentObjects.Model.Invoice),
GetType(Data.PersistentObjects.Model.DocumentSerie),
GetType(Data.PersistentObjects.Model.DocumentType),
GetType(Data.PersistentObjects.Model.Branch),
GetType(Data.PersistentObjects.Model.Company),
GetType(Data.PersistentObjects.Model.Truck),
GetType(Data.PersistentObjects.Model.PaymentMethod),
GetType(Data.PersistentObjects.Model.Color),
GetType(Data.PersistentObjects.Model.Size),
GetType(Data.PersistentObjects.Model.Shelf),
GetType(Data.PersistentObjects.Model.Service)
}
End Class
