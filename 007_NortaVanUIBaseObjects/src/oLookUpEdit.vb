' Builds a lookup editor for a persistent member and chooses its list from the member's
' oColumnRole attribute. Day-of-week roles list localized day names, and month roles list
' localized month names. Both use the name's array position as the value. Other roles list the
' member's distinct stored values, and Duration gets no list. Members without the attribute get no
' data source.
Imports Device
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports CoreXpo = DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler
Public Class oLookUpEdit
	Inherits DevExpress.XtraEditors.LookUpEdit
	''' <summary>
	''' The member is held in a shared field, so List uses whichever member the most recent
	''' constructor received.
	''' </summary>
	Private Shared [field] As XPMemberInfo
    Dim Query As CoreXpo.XPQuery(Of CoreXpo.XPCustomObject)
    Public Sub New(field As DevExpress.Xpo.Metadata.XPMemberInfo)
        oLookUpEdit.[field] = field
        MinimumSize = New Size(0, 38)
        MaximumSize = New Size(0, 38)
        Name = UIHelper.FieldName(field)

		Me.EnterMoveNextControl = True
        ' TabStop is fixed from ReadOnly as it stands at construction and does not follow later
        ' changes.
        Me.TabStop = Not Properties.ReadOnly
        Properties.EditValueChangedDelay = 1000
        ' In buffered mode, EditValueChanged is raised after 1000 ms without further edits rather
        ' than on every change.
        Properties.EditValueChangedFiringMode = EditValueChangedFiringMode.Buffered

        BorderStyle = BorderStyles.Default
        Tag = field.Name

        If Not Equals(field.FindAttributeInfo("oColumnRole"), Nothing) Then

            Dim oCol As Attribute = field.GetAttributeInfo("oColumnRole")
            Select Case DirectCast(oCol, oColumnRole).Value

                Case FieldRole.DayOfWeek
                    Properties.DataSource = Days()
                    Properties.DisplayMember = "DESC"
                    Properties.ValueMember = "OID"
                    Properties.ShowHeader = False
                    Properties.ForceInitialize()
                    Properties.PopulateColumns()
                    ' Hiding OID leaves only the localized name visible in the dropdown.
                    Properties.Columns("OID").Visible = False

                Case FieldRole.Month
                    Properties.DataSource = Months()
                    Properties.DisplayMember = "DESC"
                    Properties.ValueMember = "OID"
                    Properties.ShowHeader = False
                    Properties.ForceInitialize()
                    Properties.PopulateColumns()
                    Properties.Columns("OID").Visible = False
                Case FieldRole.Duration

                Case Else

                    ' The stored values serve as both display text and value, so the editor saves
                    ' exactly what it shows.
                    Properties.DataSource = List()
                    Properties.DisplayMember = field.Name
                    Properties.ValueMember = field.Name

            End Select
        End If
    End Sub
    Private Shared Function List() As Object

		Dim dbQuery As Object = dbHelper.XpQuery(field)
        ' Projects every record to this member's value and removes duplicates, giving one entry
        ' per distinct stored value.
        Dim Ret = dbQuery.Select(Function(s) s.GetMemberValue([field].Name)).Distinct
        Return Ret


    End Function
    Private Shared Function Months() As Object

        Dim s As String() = Globalization.DateTimeFormatInfo.CurrentInfo.MonthNames

            ' OID is the name's zero-based position in MonthNames, so the first month maps to 0.
            Return s.Select(Function(m) New With {.OID = Globalization.DateTimeFormatInfo.CurrentInfo.MonthNames.ToList.IndexOf(m), .DESC = m}).ToList

    End Function
    Private Shared Function Days() As Object

        Dim s As String() = Globalization.DateTimeFormatInfo.CurrentInfo.DayNames

        ' DayNames starts with Sunday, so OID matches the System.DayOfWeek numbering, with Sunday
        ' as 0 and Saturday as 6.
        Return s.Select(Function(m) New With {.OID = Globalization.DateTimeFormatInfo.CurrentInfo.DayNames.ToList.IndexOf(m), .DESC = m}).ToList

    End Function
End Class
