' Persists a dated record with a generated Guid key, a 50-character description and an
' ENTM_FROM/ENTM_TO pair. It is linked to an ENTY row by the integer ENTY_ID, held as a plain
' value. The class derives from XPLiteObject, so there is no lock column and Delete removes the
' row immediately.
Imports System
Imports System.Data.SqlClient
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering


Public Class ENTM
       Inherits XPLiteObject

       Dim fENTY_ID As Integer
       Public Property ENTY_ID As Integer
           Get
               Return fENTY_ID
           End Get
           Set
               SetPropertyValue("ENTY_ID", fENTY_ID, Value)
           End Set
       End Property

       Dim fENTM_ID As Guid
       <Key(True), ColumnDbDefaultValue("(newid())")> _
       Public Property ENTM_ID As Guid
           Get
               Return fENTM_ID
           End Get
           Set
               SetPropertyValue("ENTM_ID", fENTM_ID, Value)
           End Set
       End Property

       Dim fENTM_GRDESC As String
       <Size(50)> _
       Public Property ENTM_GRDESC As String
           Get
               Return fENTM_GRDESC
           End Get
           Set
               SetPropertyValue("ENTM_GRDESC", fENTM_GRDESC, Value)
           End Set
       End Property

       ''' <summary>
       ''' Nothing here checks that ENTM_FROM is not later than ENTM_TO, and either date is
       ''' Date.MinValue until set.
       ''' </summary>
       Dim fENTM_FROM As Date
       Public Property ENTM_FROM As Date
           Get
               Return fENTM_FROM
           End Get
           Set
               SetPropertyValue("ENTM_FROM", fENTM_FROM, Value)
           End Set
       End Property

       Dim fENTM_TO As Date
       Public Property ENTM_TO As Date
           Get
               Return fENTM_TO
           End Get
           Set
               SetPropertyValue("ENTM_TO", fENTM_TO, Value)
           End Set
       End Property

       Public Sub New(ByVal session As Session)
           MyBase.New(session)
       End Sub
	
	''' <summary>
	''' Runs only for newly created objects, never for ones loaded from the database, which makes it
	''' the place for defaults of new records.
	''' </summary>
	Public Overrides Sub AfterConstruction()
           MyBase.AfterConstruction
       End Sub
	
   End Class
