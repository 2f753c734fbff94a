Imports System
Imports System.Data.SqlClient
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' <summary>
''' Persists a record with an integer key, a description, an icon name, visible and enabled flags,
''' and two Date values, ENWD_ST and ENWD_ET. It inherits XPLiteObject, so it has no optimistic-lock
''' column and Delete removes the row immediately. None of the other classes here stores its key.
''' </summary>
Public Class ENWD
       Inherits XPLiteObject

       Dim fENWD_ID As Integer
       <Key> _
       Public Property ENWD_ID As Integer
           Get
               Return fENWD_ID
           End Get
           Set
               SetPropertyValue("ENWD_ID", fENWD_ID, Value)
           End Set
       End Property

       Dim fENWD_GRDESC As String
       <Size(50)> _
       Public Property ENWD_GRDESC As String
           Get
               Return fENWD_GRDESC
           End Get
           Set
               SetPropertyValue("ENWD_GRDESC", fENWD_GRDESC, Value)
           End Set
       End Property

       ''' <summary>
       ''' ENWD_ST and ENWD_ET are full Date values: this class keeps whatever date and time parts
       ''' they carry and checks no order between them.
       ''' </summary>
       Dim fENWD_ST As Date
       Public Property ENWD_ST As Date
           Get
               Return fENWD_ST
           End Get
           Set
               SetPropertyValue("ENWD_ST", fENWD_ST, Value)
           End Set
       End Property

       Dim fENWD_ET As Date
       Public Property ENWD_ET As Date
           Get
               Return fENWD_ET
           End Get
           Set
               SetPropertyValue("ENWD_ET", fENWD_ET, Value)
           End Set
       End Property

       Dim fENWD_VISIBLE As Boolean
       Public Property ENWD_VISIBLE As Boolean
           Get
               Return fENWD_VISIBLE
           End Get
           Set
               SetPropertyValue("ENWD_VISIBLE", fENWD_VISIBLE, Value)
           End Set
       End Property

       ''' <summary>
       ''' ENWD_VISIBLE and ENWD_ENABLED are separate flags, so a row can be visible yet disabled.
       ''' </summary>
       Dim fENWD_ENABLED As Boolean
       Public Property ENWD_ENABLED As Boolean
           Get
               Return fENWD_ENABLED
           End Get
           Set
               SetPropertyValue("ENWD_ENABLED", fENWD_ENABLED, Value)
           End Set
       End Property

       Dim fENWD_ICON As String
       <Size(150)> _
       Public Property ENWD_ICON As String
           Get
               Return fENWD_ICON
           End Get
           Set
               SetPropertyValue("ENWD_ICON", fENWD_ICON, Value)
           End Set
       End Property

       Public Sub New(ByVal session As Session)
           MyBase.New(session)
       End Sub
	
	Public Overrides Sub AfterConstruction()
           MyBase.AfterConstruction
       End Sub
	
   End Class
