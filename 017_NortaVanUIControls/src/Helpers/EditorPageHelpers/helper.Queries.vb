' Adds a design button to the editor page for query records. On click, it builds a SQL Server data
' source from the current profile using Windows authentication, opens the query builder when the
' record has no stored data source, and writes the data source back to the record as XML. Clicks
' on other buttons go to the page's own handler.
Imports DevExpress.DataAccess.ConnectionParameters
Imports DevExpress.DataAccess.Sql
Imports DevExpress.DataAccess.UI.Sql
Imports DevExpress.XtraBars.Docking2010
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources.Images
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects

Namespace Helpers.EditorPageHelpers
    <oHelperInfos(GetType(Model.Query))>
    Public Class Queries
        Inherits EditorPageHelper

#Region "Ctor"

        ''' <summary>
        ''' The helper handles each page button click first and forwards clicks on buttons other
        ''' than Edit.
        ''' </summary>
        Public Sub New(Page As EditorPage)
            MyBase.New(Page)
            AddHandler Page.ButtonClick, AddressOf OnButtonClick
        End Sub

#End Region

#Region "Methods"

        ''' <summary>
        ''' Built once and cached in _Edit, so every call returns the same instance and the
        ''' reference check in OnButtonClick can match it.
        ''' </summary>
        Protected Friend ReadOnly Property Edit As WindowsUIButton
            Get
                If Object.Equals(_Edit, Nothing) Then
                    _Edit = New WindowsUIButton
                    Dim b As Buttons = Buttons.EditQuery
                    With _Edit
                        .VisibleIndex = 0
                        .Caption = "Σχεδιασμός"
                        ' The image is looked up in the button image resources by the enum
                        ' member's name.
                        .Image = ButtonImages.ResourceManager.GetObject(b.ToString())
                        .ImageOptions.Location = ImageLocation.AboveText
                    End With
                End If
                Return _Edit
            End Get
        End Property

#End Region

#Region "Functions"

        Public Sub OnButtonClick(sender As Object, e As ButtonEventArgs)
            If e.Button Is Edit Then
                Dim cnxstr = Data.PersistentObjects.dbHelper.GetConnectionString(Data.PersistentObjects.dbHelper.Defaults.CurrentProfile)
                Dim profile As Data.Controler.dbProfile = Data.Controler.dbHelper.Defaults.CurrentProfile
                ' User name and password are Nothing because Windows authentication uses the
                ' current account.
                Dim cnx As New MsSqlConnectionParameters(profile.ServerName, profile.Database, Nothing, Nothing, MsSqlAuthorizationType.Windows)
                Dim ds As New SqlDataSource(cnx)
                Dim sql As String
                With ds.ConnectionOptions
                    .CloseConnection = True
                    ' Command timeout in seconds.
                    .DbCommandTimeout = 180
                End With
                ' The cast assumes the page's Datasource is a Model.Query.
                sql = CType(Page.Datasource, Model.Query).SqlDataSource

                If Object.Equals(sql, Nothing) Then
                    ' The query builder is opened only when the record holds no data source yet.
                    SqlDataSourceUIHelper.AddQueryWithQueryBuilder(ds, New QueryBuilderEditQueryContext(), AddressOf CreateQueryBuilderRunner)
                End If

                ' The data source is stored in the record as its XML text.
                CType(Page.Datasource, Model.Query).SqlDataSource = ds.SaveToXml.ToString
            Else
                Page.EditorPage_ButtonClick(sender, e)
            End If
        End Sub

        Private Function CreateQueryBuilderRunner(dbSchema As DevExpress.DataAccess.Sql.DBSchema, sqlDataConnection As SqlDataConnection, context As QueryBuilderEditQueryContext) As QueryBuilderRunner
            Return New QueryBuilderRunner(dbSchema, sqlDataConnection, context)
        End Function

        Public Function canEditFunction() As Boolean
            ' Editing is allowed only when the record's QueryTxt is set.
            Return Not Object.Equals(CType(Page.Datasource, Data.PersistentObjects.Model.Query).QueryTxt, Nothing)

        End Function

        Public Sub EditActionFunction()
            'Do Nothing 
        End Sub

#End Region

        Private _Edit As WindowsUIButton
    End Class

End Namespace
