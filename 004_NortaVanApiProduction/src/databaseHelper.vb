' This keeps one shared XPO data layer for SQL Server, covering a fixed set of persistent model
' types. Connect builds the connection string and triggers the lazy properties, which create
' Provider, then dictionary, then Datalayer. Connect then updates the schema. NewUnitOfWork hands
' out units of work on that same cached layer, so it depends on Connect having set _cnn first.
' Disconnect disposes the layer and clears every cached field, so the next Connect rebuilds
' everything.
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects

Public Class databaseHelper
    Private Shared _cnn As String
    Private Shared _dictionary As DevExpress.Xpo.Metadata.ReflectionDictionary
    Private Shared _Datalayer As SimpleDataLayer
    Private Shared _Provider As DevExpress.Xpo.DB.ConnectionProviderSql

    ''' <summary>
    ''' This same list feeds both the reflection dictionary and UpdateSchema, so a new model type
    ''' must be added here to get a table.
    ''' </summary>
    Private Shared persistentTypes As Type() = New Type() {
            GetType(Data.PersistentObjects.Model.Carpet),
            GetType(Data.PersistentObjects.Model.Categorie),
            GetType(Data.PersistentObjects.Model.Collaborator),
            GetType(Data.PersistentObjects.Model.Color),
            GetType(Data.PersistentObjects.Model.Service),
            GetType(Data.PersistentObjects.Model.Shipment),
            GetType(Data.PersistentObjects.Model.Shelf),
            GetType(Data.PersistentObjects.Model.Size),
            GetType(Data.PersistentObjects.Model.ScannedCarpet)}

    Public Shared Function Connect(ByVal ServerName As String, ByVal Database As String)

        Dim oResult As Boolean = False
        Try
            ' Square brackets are stripped from the database name, so "[Shop]" becomes "Shop".
            _cnn = DevExpress.Xpo.DB.MSSqlConnectionProvider.GetConnectionString(ServerName, Database.ToString.Replace("[", "").Replace("]", ""))
            ' The extra options are appended after the generated string. The result ends with
            ' ";Language=Greek;Encrypt=False;TrustServerCertificate=False;".
            _cnn = String.Format("{0};Language=Greek;Encrypt=False;TrustServerCertificate=False;", _cnn)

            ' The first access of Datalayer creates a provider with DatabaseAndSchema, so a
            ' missing database can be created. Any exception is shown in a message box, and
            ' Connect returns False.
            Using oUnitOfWork As New UnitOfWork(Datalayer)
                oUnitOfWork.UpdateSchema(persistentTypes)
            End Using
            oResult = True

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Σύνδεση με βάση δεδομένων")
        End Try

        Return oResult

    End Function
    Public Shared Function Disconnect() As Boolean
        Dim oResult As Boolean = False
        Try
            ' Disconnect returns True only when a layer existed. Calling it twice gives True, then
            ' False.
            If Not Object.Equals(_Datalayer, Nothing) Then
                _Datalayer.Dispose()
                _Datalayer = Nothing
                _dictionary = Nothing
                _Provider = Nothing
                _cnn = Nothing
                oResult = True
            End If
        Catch ex As Exception
            oResult = False
        End Try
        Return oResult
    End Function

    ''' <summary>
    ''' The provider is built only when _Provider is Nothing. A new _cnn set by a later Connect is
    ''' ignored until Disconnect clears the cache.
    ''' </summary>
    Private Shared ReadOnly Property Provider As DevExpress.Xpo.DB.ConnectionProviderSql
        Get
            If Object.Equals(_Provider, Nothing) Then
                _Provider = DevExpress.Xpo.XpoDefault.GetConnectionProvider(_cnn, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
            End If
            Return _Provider
        End Get

    End Property

    Private Shared ReadOnly Property dictionary As DevExpress.Xpo.Metadata.ReflectionDictionary
        Get

            If Object.Equals(_dictionary, Nothing) Then
                _dictionary = New DevExpress.Xpo.Metadata.ReflectionDictionary
                _dictionary.CollectClassInfos(persistentTypes)
            End If

            Return _dictionary
        End Get
    End Property

    Private Shared ReadOnly Property Datalayer As SimpleDataLayer
        Get
            If Object.Equals(_Datalayer, Nothing) Then
                _Datalayer = New SimpleDataLayer(dictionary, Provider)

            End If
            Return _Datalayer
        End Get
    End Property

    ''' <summary>
    ''' Every call returns a new unit of work bound to the single shared data layer.
    ''' </summary>
    Public Shared Function NewUnitOfWork() As oUnitOfWork
        Return New oUnitOfWork(Datalayer)
    End Function
End Class
