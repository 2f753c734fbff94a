' Persists a record with an integer key, a firm name, street address parts, a VAT text, an icon, a
' colour and three Boolean flags. It also holds TXOF_ID and ENTP_STORAGE as plain Guids with no
' XPO association. ENTS rows refer back to it through their own ENTP_ID, so the key value alone
' ties them together. As an XPLiteObject it has no optimistic-lock column, and Delete removes the
' row at once.
Imports System
Imports System.Data.SqlClient
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering


Public Class ENTP
       Inherits XPLiteObject

       Dim fENTP_ID As Integer
       <Key> _
       Public Property ENTP_ID As Integer
           Get
               Return fENTP_ID
           End Get
           Set
               SetPropertyValue("ENTP_ID", fENTP_ID, Value)
           End Set
       End Property

       Dim fENTP_GRDESC As String
       ''' <summary>
       ''' ENTP_GRDESC and ENTP_FIRM carry no Size attribute, so XPO maps them at its default string
       ''' length of 100 characters.
       ''' </summary>
       Public Property ENTP_GRDESC As String
           Get
               Return fENTP_GRDESC
           End Get
           Set
               SetPropertyValue("ENTP_GRDESC", fENTP_GRDESC, Value)
           End Set
       End Property

       Dim fENTP_FIRM As String
       Public Property ENTP_FIRM As String
           Get
               Return fENTP_FIRM
           End Get
           Set
               SetPropertyValue("ENTP_FIRM", fENTP_FIRM, Value)
           End Set
       End Property

       Dim fENTP_STREET As String
       <Size(50)> _
       Public Property ENTP_STREET As String
           Get
               Return fENTP_STREET
           End Get
           Set
               SetPropertyValue("ENTP_STREET", fENTP_STREET, Value)
           End Set
       End Property

       Dim fENTP_NUMBER As String
       ''' <summary>
       ''' Size(10) gives ENTP_NUMBER, and ENTP_AREACODE below, columns only 10 characters wide,
       ''' narrower than the 50 used for the other address parts.
       ''' </summary>
       <Size(10)> _
       Public Property ENTP_NUMBER As String
           Get
               Return fENTP_NUMBER
           End Get
           Set
               SetPropertyValue("ENTP_NUMBER", fENTP_NUMBER, Value)
           End Set
       End Property

       Dim fENTP_AREA As String
       <Size(50)> _
       Public Property ENTP_AREA As String
           Get
               Return fENTP_AREA
           End Get
           Set
               SetPropertyValue("ENTP_AREA", fENTP_AREA, Value)
           End Set
       End Property

       Dim fENTP_AREACODE As String
       <Size(10)> _
       Public Property ENTP_AREACODE As String
           Get
               Return fENTP_AREACODE
           End Get
           Set
               SetPropertyValue("ENTP_AREACODE", fENTP_AREACODE, Value)
           End Set
       End Property

       Dim fENTP_CITY As String
       <Size(50)> _
       Public Property ENTP_CITY As String
           Get
               Return fENTP_CITY
           End Get
           Set
               SetPropertyValue("ENTP_CITY", fENTP_CITY, Value)
           End Set
       End Property

       ''' <summary>
       ''' TXOF_ID is a bare Guid, so XPO loads and checks no related object through it; it stays
       ''' Guid.Empty until set.
       ''' </summary>
       Dim fTXOF_ID As Guid
       Public Property TXOF_ID As Guid
           Get
               Return fTXOF_ID
           End Get
           Set
               SetPropertyValue("TXOF_ID", fTXOF_ID, Value)
           End Set
       End Property

       Dim fENTP_VAT As String
       <Size(50)> _
       Public Property ENTP_VAT As String
           Get
               Return fENTP_VAT
           End Get
           Set
               SetPropertyValue("ENTP_VAT", fENTP_VAT, Value)
           End Set
       End Property

       ''' <summary>
       ''' ENTP_ICON, like ENTP_DESC further down, has no Size attribute and so also gets the
       ''' 100-character default width.
       ''' </summary>
       Dim fENTP_ICON As String
       Public Property ENTP_ICON As String
           Get
               Return fENTP_ICON
           End Get
           Set
               SetPropertyValue("ENTP_ICON", fENTP_ICON, Value)
           End Set
       End Property

       Dim fENTP_STORAGE As Guid
       Public Property ENTP_STORAGE As Guid
           Get
               Return fENTP_STORAGE
           End Get
           Set
               SetPropertyValue("ENTP_STORAGE", fENTP_STORAGE, Value)
           End Set
       End Property

       Dim fENTP_COLOR As String
       <Size(50)> _
       Public Property ENTP_COLOR As String
           Get
               Return fENTP_COLOR
           End Get
           Set
               SetPropertyValue("ENTP_COLOR", fENTP_COLOR, Value)
           End Set
       End Property

       ''' <summary>
       ''' ENTP_DEFAULT, ENTP_LMC and ENTP_ENABLED are independent Booleans that start as False, and
       ''' no code here keeps ENTP_DEFAULT unique across rows.
       ''' </summary>
       Dim fENTP_DEFAULT As Boolean
       Public Property ENTP_DEFAULT As Boolean
           Get
               Return fENTP_DEFAULT
           End Get
           Set
               SetPropertyValue("ENTP_DEFAULT", fENTP_DEFAULT, Value)
           End Set
       End Property

       Dim fENTP_LMC As Boolean
       Public Property ENTP_LMC As Boolean
           Get
               Return fENTP_LMC
           End Get
           Set
               SetPropertyValue("ENTP_LMC", fENTP_LMC, Value)
           End Set
       End Property

       Dim fENTP_ENABLED As Boolean
       Public Property ENTP_ENABLED As Boolean
           Get
               Return fENTP_ENABLED
           End Get
           Set
               SetPropertyValue("ENTP_ENABLED", fENTP_ENABLED, Value)
           End Set
       End Property

       Dim fENTP_DESC As String
       Public Property ENTP_DESC As String
           Get
               Return fENTP_DESC
           End Get
           Set
               SetPropertyValue("ENTP_DESC", fENTP_DESC, Value)
           End Set
       End Property

       ''' <summary>
       ''' XPO uses this constructor both to create new objects and to build objects for rows loaded
       ''' in the given session.
       ''' </summary>
       Public Sub New(ByVal session As Session)
           MyBase.New(session)
       End Sub
	
	Public Overrides Sub AfterConstruction()
           MyBase.AfterConstruction
       End Sub
	
   End Class
