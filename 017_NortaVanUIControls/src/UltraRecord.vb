''' <summary>
''' One row of the CSV file that the UltraMobile software exports (pg_UltraMobile.ReadCSV reads it column by name).
''' </summary>
Public Class UltraRecord

    Public Property [Date] As String
    Public Property Time As String
    Public Property xali_16bit As String
    Public Property mhkos As String
    Public Property platos As String
    Public Property tetr As String
    Public Property eidos As String
    Public Property xeirist As String
    Public Property sxolio As String
    Public Property pelatis As String
    Public Property diadikasia As String
    Public Property basiki_ergasia As String
    Public Property epistrofi As String
    Public Property XALI_32bit As String
    Public Property manual As String
    Public Property xronos_skopismatos As String
    Public Property grhgorh_taxythta As String
    Public Property xronos_paushs As String
    Public Property fores_paushs As String
    Public Property xronos_synolo As String
    Public Property xronos_naylon As String
    Public Property metra2 As String
    Public Property Etos As String
    Public Property eidos_krosia As String
    Public Property eidos_relia As String
    Public Property metra_krosia As String
    Public Property metra_relia As String
    Public Property barcode_raw As String

    ''' <summary>
    ''' The carpet's barcode: the year, the collaborator (pelatis) padded to 3 digits and the carpet (xali_16bit)
    ''' padded to 5, as pg_UltraMobile.FixID builds it.
    ''' </summary>
    Public ReadOnly Property OID As Long
        Get
            Return CLng(String.Format("{0}{1}{2}", Etos, pelatis.PadLeft(3, "0"c), xali_16bit.PadLeft(5, "0"c)))
        End Get
    End Property

    ''' <summary>
    ''' The day of Date at the time of day of Time.
    ''' </summary>
    Public ReadOnly Property TimeStamp As DateTime
        Get
            Return CDate([Date]).Date.Add(CDate(Time).TimeOfDay)
        End Get
    End Property

End Class
