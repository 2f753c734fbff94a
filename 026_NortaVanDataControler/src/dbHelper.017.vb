Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Partial Public Class dbHelper

  ''' <summary>
  ''' GetXtraInfos run through the given session instead of a new unit of work (uc_CalculateKeeping's
  ''' specific-year branch); the same "type,key,year,values" parameter of CarpetsCalcs.
  ''' </summary>
  Public Shared Function GetXtraInfos(Session As Session, Type As PersistentObjects.dbHelper.xtraInfosType, Key As String, Year As Short, Values As Boolean) As List(Of xtraInfo)
    Dim iValues As Short = CShort(IIf(Values, 1, 0))
    Dim Params As String = If(Object.Equals(Key, Guid.Empty.ToString),
                              String.Format("{0},{1},{2},{3}", 0, "", Year, iValues),
                              String.Format("{0},{1},{2},{3}", CShort(Type), Key, Year, iValues))
    Dim Data As SelectedData = Session.ExecuteQueryWithMetadata("Select * from dbo.CarpetsCalcs(@p0) ", New String() {"p0"}, New QueryParameterCollection(New OperandValue(Params)))
    Return Data.ResultSet(1).Rows.Select(AddressOf XtraInfoMapper).ToList
  End Function

End Class
