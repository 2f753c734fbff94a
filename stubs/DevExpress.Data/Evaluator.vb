' Stand-in for the DevExpress criteria evaluator: computes criteria and PersistentAlias expressions on objects in memory.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata

Namespace DevExpress.Data.Filtering.Helpers

    ''' <summary>Names a property path for the evaluator.</summary>
    Public Class EvaluatorProperty
        Public Sub New(propertyPath As String)
            Me.PropertyPath = propertyPath
        End Sub
        Public ReadOnly Property PropertyPath As String
    End Class

    ''' <summary>Evaluates a criteria tree against objects; joins read all objects of the named class from the session.</summary>
    Public Class CriteriaEvaluator

        Private Class Context
            Public Current As Object
            Public Parent As Context
            Public TopLevel As IEnumerable
        End Class

        Private ReadOnly _session As Session

        Public Sub New(session As Session)
            _session = session
        End Sub

        Public Function Evaluate(theObject As Object, criteria As CriteriaOperator) As Object
            If criteria Is Nothing Then Return Nothing
            Return Eval(criteria, New Context With {.Current = theObject})
        End Function

        Public Function Fit(theObject As Object, criteria As CriteriaOperator) As Boolean
            If criteria Is Nothing Then Return True
            Return IsTrue(Evaluate(theObject, criteria))
        End Function

        ''' <summary>An expression over a set of objects: a top-level aggregate such as Count() or Max([Number]).</summary>
        Public Function EvaluateOver(objects As IEnumerable, expression As CriteriaOperator) As Object
            Return Eval(expression, New Context With {.TopLevel = objects})
        End Function

        Public Shared ReadOnly Property ValueComparer As IComparer(Of Object) = New ValueComparerImpl()

        Private Class ValueComparerImpl
            Implements IComparer(Of Object)
            Public Function Compare(x As Object, y As Object) As Integer Implements IComparer(Of Object).Compare
                Return CompareValues(x, y)
            End Function
        End Class

        ''' <summary>Reads a dotted path from an object: members, aliases, references, "This".</summary>
        Public Shared Function ReadPath(theObject As Object, path As String, session As Session) As Object
            Dim current = theObject
            For Each part In path.Split("."c)
                If current Is Nothing Then Return Nothing
                current = ReadMember(current, part, session)
            Next
            Return current
        End Function

        Private Shared Function ReadMember(obj As Object, name As String, session As Session) As Object
            If String.Equals(name, "This", StringComparison.OrdinalIgnoreCase) Then Return obj
            Dim xp = TryCast(obj, PersistentBase)
            If xp IsNot Nothing Then
                Dim m = xp.ClassInfo.FindMember(name)
                If m IsNot Nothing Then
                    If m.IsAliased Then Return xp.EvaluateAlias(m.Name)
                    Return m.GetValue(xp)
                End If
            End If
            Dim dict = TryCast(obj, IDictionary)
            If dict IsNot Nothing AndAlso dict.Contains(name) Then Return dict(name)
            Dim rowView = TryCast(obj, System.Data.DataRowView)
            If rowView IsNot Nothing Then Return If(TypeOf rowView(name) Is DBNull, Nothing, rowView(name))
            Dim row = TryCast(obj, System.Data.DataRow)
            If row IsNot Nothing Then Return If(TypeOf row(name) Is DBNull, Nothing, row(name))
            Dim t = obj.GetType()
            Dim p = t.GetProperty(name, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase)
            If p IsNot Nothing AndAlso p.GetIndexParameters().Length = 0 Then Return p.GetValue(obj, Nothing)
            Dim f = t.GetField(name, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase)
            If f IsNot Nothing Then Return f.GetValue(obj)
            Dim desc = ComponentModel.TypeDescriptor.GetProperties(obj).Find(name, True)
            If desc IsNot Nothing Then Return desc.GetValue(obj)
            Throw New InvalidPropertyPathException("The property '" & name & "' is not found on " & t.Name & ".")
        End Function

        Private Function ReadProperty(path As String, ctx As Context) As Object
            While path.StartsWith("^.")
                path = path.Substring(2)
                ctx = If(ctx.Parent, ctx)
            End While
            If path = "^" Then Return If(ctx.Parent, ctx).Current
            Return ReadPath(ctx.Current, path, _session)
        End Function

        Private Function Eval(op As CriteriaOperator, ctx As Context) As Object
            If op Is Nothing Then Return Nothing
            Select Case True
                Case TypeOf op Is OperandValue
                    Return DirectCast(op, OperandValue).Value
                Case TypeOf op Is OperandProperty
                    Return ReadProperty(DirectCast(op, OperandProperty).PropertyName, ctx)
                Case TypeOf op Is GroupOperator
                    Dim g = DirectCast(op, GroupOperator)
                    If g.OperatorType = GroupOperatorType.And Then
                        For Each o In g.Operands
                            If Not IsTrue(Eval(o, ctx)) Then Return False
                        Next
                        Return True
                    End If
                    For Each o In g.Operands
                        If IsTrue(Eval(o, ctx)) Then Return True
                    Next
                    Return g.Operands.Count = 0
                Case TypeOf op Is BinaryOperator
                    Dim b = DirectCast(op, BinaryOperator)
                    Return Binary(b.OperatorType, Eval(b.LeftOperand, ctx), Eval(b.RightOperand, ctx))
                Case TypeOf op Is UnaryOperator
                    Dim u = DirectCast(op, UnaryOperator)
                    Dim v = Eval(u.Operand, ctx)
                    Select Case u.OperatorType
                        Case UnaryOperatorType.IsNull : Return v Is Nothing OrElse TypeOf v Is DBNull
                        Case UnaryOperatorType.Not
                            If v Is Nothing Then Return Nothing
                            Return Not IsTrue(v)
                        Case UnaryOperatorType.Minus : Return If(v Is Nothing, Nothing, Arithmetic(BinaryOperatorType.Minus, 0, v))
                        Case UnaryOperatorType.Plus : Return v
                        Case Else : Return If(v Is Nothing, Nothing, CObj(Not Convert.ToInt64(v, CultureInfo.InvariantCulture)))
                    End Select
                Case TypeOf op Is InOperator
                    Dim i = DirectCast(op, InOperator)
                    Dim v = Eval(i.LeftOperand, ctx)
                    For Each o In i.Operands
                        If AreEqual(v, Eval(o, ctx)) Then Return True
                    Next
                    Return False
                Case TypeOf op Is BetweenOperator
                    Dim b = DirectCast(op, BetweenOperator)
                    Dim v = Eval(b.TestExpression, ctx)
                    If v Is Nothing Then Return False
                    Return CompareValues(v, Eval(b.BeginExpression, ctx)) >= 0 AndAlso CompareValues(v, Eval(b.EndExpression, ctx)) <= 0
                Case TypeOf op Is FunctionOperator
                    Return FunctionValue(DirectCast(op, FunctionOperator), ctx)
                Case TypeOf op Is AggregateOperand
                    Dim a = DirectCast(op, AggregateOperand)
                    Dim items As IEnumerable
                    If a.CollectionProperty Is Nothing Then
                        items = If(ctx.TopLevel, New Object() {})
                    Else
                        items = TryCast(ReadProperty(a.CollectionProperty.PropertyName, ctx), IEnumerable)
                    End If
                    Return Aggregate(If(items, New Object() {}), a.AggregateType, a.Condition, a.AggregatedExpression, ctx)
                Case TypeOf op Is JoinOperand
                    Dim j = DirectCast(op, JoinOperand)
                    Dim info = _session.Dictionary.FindClassInfo(j.JoinTypeName)
                    If info Is Nothing Then Throw New InvalidPropertyPathException("The class '" & j.JoinTypeName & "' is not found.")
                    Return Aggregate(_session.Select_(info, Nothing, Nothing, 0), j.AggregateType, j.Condition, j.AggregatedExpression, ctx)
            End Select
            Throw New NotSupportedException(op.GetType().Name)
        End Function

        Private Function Aggregate(items As IEnumerable, type As Aggregate, condition As CriteriaOperator, expression As CriteriaOperator, ctx As Context) As Object
            Dim selected As New List(Of Object)
            For Each item In items
                Dim inner As New Context With {.Current = item, .Parent = ctx}
                If condition Is Nothing OrElse IsTrue(Eval(condition, inner)) Then selected.Add(item)
            Next
            Dim valuesOf = Function() selected.Select(Function(o) Eval(expression, New Context With {.Current = o, .Parent = ctx})).Where(Function(v) v IsNot Nothing AndAlso TypeOf v IsNot DBNull).ToList()
            Select Case type
                Case Filtering.Aggregate.Exists : Return selected.Count > 0
                Case Filtering.Aggregate.Count : Return selected.Count
                Case Filtering.Aggregate.Single
                    If selected.Count = 0 Then Return Nothing
                    If selected.Count > 1 Then Throw New InvalidOperationException("Single() found more than one object.")
                    If expression Is Nothing Then Return selected(0)
                    Return Eval(expression, New Context With {.Current = selected(0), .Parent = ctx})
                Case Filtering.Aggregate.Sum
                    Dim total As Object = Nothing
                    For Each v In valuesOf()
                        total = If(total Is Nothing, v, Arithmetic(BinaryOperatorType.Plus, total, v))
                    Next
                    Return If(total, 0)
                Case Filtering.Aggregate.Avg
                    Dim list = valuesOf()
                    If list.Count = 0 Then Return Nothing
                    If list.Any(Function(v) TypeOf v Is Decimal) Then Return list.Average(Function(v) Convert.ToDecimal(v, CultureInfo.InvariantCulture))
                    Return list.Average(Function(v) Convert.ToDouble(v, CultureInfo.InvariantCulture))
                Case Filtering.Aggregate.Max
                    Dim list = valuesOf()
                    If list.Count = 0 Then Return Nothing
                    Return list.Aggregate(Function(a, b) If(CompareValues(a, b) >= 0, a, b))
                Case Else
                    Dim list = valuesOf()
                    If list.Count = 0 Then Return Nothing
                    Return list.Aggregate(Function(a, b) If(CompareValues(a, b) <= 0, a, b))
            End Select
        End Function

        ' ---- values

        Public Shared Function IsTrue(value As Object) As Boolean
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return False
            If TypeOf value Is Boolean Then Return CBool(value)
            If IsNumeric(value) Then Return Convert.ToDouble(value, CultureInfo.InvariantCulture) <> 0
            Return True
        End Function

        Private Shared Shadows Function IsNumeric(value As Object) As Boolean
            Select Case Type.GetTypeCode(value.GetType())
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32, TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Return True
            End Select
            Return False
        End Function

        ''' <summary>Brings two values to comparable forms: objects to keys, enums to numbers, text to Guid or date when the other side is one.</summary>
        Private Shared Sub Align(ByRef a As Object, ByRef b As Object)
            If TypeOf a Is PersistentBase AndAlso Not TypeOf b Is PersistentBase AndAlso b IsNot Nothing Then a = KeyValue(DirectCast(a, PersistentBase))
            If TypeOf b Is PersistentBase AndAlso Not TypeOf a Is PersistentBase AndAlso a IsNot Nothing Then b = KeyValue(DirectCast(b, PersistentBase))
            If TypeOf a Is [Enum] Then a = Convert.ToInt64(a, CultureInfo.InvariantCulture)
            If TypeOf b Is [Enum] Then b = Convert.ToInt64(b, CultureInfo.InvariantCulture)
            If TypeOf a Is Boolean AndAlso b IsNot Nothing AndAlso IsNumeric(b) Then a = If(CBool(a), 1, 0)
            If TypeOf b Is Boolean AndAlso a IsNot Nothing AndAlso IsNumeric(a) Then b = If(CBool(b), 1, 0)
            If TypeOf a Is Char Then a = CStr(a)
            If TypeOf b Is Char Then b = CStr(b)
            If TypeOf a Is Guid AndAlso TypeOf b Is String Then
                Dim g As Guid
                If Guid.TryParse(CStr(b), g) Then b = g Else a = a.ToString()
            ElseIf TypeOf b Is Guid AndAlso TypeOf a Is String Then
                Dim g As Guid
                If Guid.TryParse(CStr(a), g) Then a = g Else b = b.ToString()
            End If
            If TypeOf a Is DateTime AndAlso TypeOf b Is String Then
                Dim d As DateTime
                If DateTime.TryParse(CStr(b), CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then b = d
            ElseIf TypeOf b Is DateTime AndAlso TypeOf a Is String Then
                Dim d As DateTime
                If DateTime.TryParse(CStr(a), CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then a = d
            End If
            If a IsNot Nothing AndAlso b IsNot Nothing AndAlso IsNumeric(a) AndAlso TypeOf b Is String Then
                Dim n As Decimal
                If Decimal.TryParse(CStr(b), NumberStyles.Float, CultureInfo.InvariantCulture, n) Then b = n Else a = Convert.ToString(a, CultureInfo.InvariantCulture)
            ElseIf a IsNot Nothing AndAlso b IsNot Nothing AndAlso IsNumeric(b) AndAlso TypeOf a Is String Then
                Dim n As Decimal
                If Decimal.TryParse(CStr(a), NumberStyles.Float, CultureInfo.InvariantCulture, n) Then a = n Else b = Convert.ToString(b, CultureInfo.InvariantCulture)
            End If
        End Sub

        Private Shared Function KeyValue(obj As PersistentBase) As Object
            Dim k = obj.ClassInfo.KeyProperty
            Return If(k Is Nothing, obj, k.GetValue(obj))
        End Function

        Public Shared Function AreEqual(a As Object, b As Object) As Boolean
            If TypeOf a Is DBNull Then a = Nothing
            If TypeOf b Is DBNull Then b = Nothing
            If a Is Nothing OrElse b Is Nothing Then Return a Is Nothing AndAlso b Is Nothing
            Align(a, b)
            If TypeOf a Is String AndAlso TypeOf b Is String Then Return String.Equals(CStr(a), CStr(b), StringComparison.OrdinalIgnoreCase)
            If IsNumeric(a) AndAlso IsNumeric(b) Then Return CompareValues(a, b) = 0
            Return Object.Equals(a, b)
        End Function

        Public Shared Function CompareValues(a As Object, b As Object) As Integer
            If TypeOf a Is DBNull Then a = Nothing
            If TypeOf b Is DBNull Then b = Nothing
            If a Is Nothing Then Return If(b Is Nothing, 0, -1)
            If b Is Nothing Then Return 1
            Align(a, b)
            If IsNumeric(a) AndAlso IsNumeric(b) Then
                If TypeOf a Is Double OrElse TypeOf b Is Double OrElse TypeOf a Is Single OrElse TypeOf b Is Single Then
                    Return Convert.ToDouble(a, CultureInfo.InvariantCulture).CompareTo(Convert.ToDouble(b, CultureInfo.InvariantCulture))
                End If
                Return Convert.ToDecimal(a, CultureInfo.InvariantCulture).CompareTo(Convert.ToDecimal(b, CultureInfo.InvariantCulture))
            End If
            If TypeOf a Is String AndAlso TypeOf b Is String Then Return String.Compare(CStr(a), CStr(b), StringComparison.OrdinalIgnoreCase)
            If a.GetType() Is b.GetType() AndAlso TypeOf a Is IComparable Then Return DirectCast(a, IComparable).CompareTo(b)
            Return String.Compare(Convert.ToString(a, CultureInfo.InvariantCulture), Convert.ToString(b, CultureInfo.InvariantCulture), StringComparison.OrdinalIgnoreCase)
        End Function

        Private Shared Function Binary(type As BinaryOperatorType, a As Object, b As Object) As Object
            Select Case type
                Case BinaryOperatorType.Equal : Return AreEqual(a, b)
                Case BinaryOperatorType.NotEqual : Return Not AreEqual(a, b)
                Case BinaryOperatorType.Greater, BinaryOperatorType.Less, BinaryOperatorType.GreaterOrEqual, BinaryOperatorType.LessOrEqual
                    If a Is Nothing OrElse b Is Nothing Then Return False
                    Dim c = CompareValues(a, b)
                    Select Case type
                        Case BinaryOperatorType.Greater : Return c > 0
                        Case BinaryOperatorType.Less : Return c < 0
                        Case BinaryOperatorType.GreaterOrEqual : Return c >= 0
                        Case Else : Return c <= 0
                    End Select
                Case BinaryOperatorType.Like
                    If a Is Nothing OrElse b Is Nothing Then Return False
                    Dim pattern = "^" & Regex.Escape(Convert.ToString(b, CultureInfo.InvariantCulture)).Replace("%", ".*").Replace("_", ".") & "$"
                    Return Regex.IsMatch(Convert.ToString(a, CultureInfo.InvariantCulture), pattern, RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                Case Else
                    If a Is Nothing OrElse b Is Nothing Then Return Nothing
                    Return Arithmetic(type, a, b)
            End Select
        End Function

        Private Shared Function Arithmetic(type As BinaryOperatorType, a As Object, b As Object) As Object
            Dim inv = CultureInfo.InvariantCulture
            If type = BinaryOperatorType.Plus AndAlso (TypeOf a Is String OrElse TypeOf b Is String) Then Return Convert.ToString(a, inv) & Convert.ToString(b, inv)
            If TypeOf a Is DateTime AndAlso TypeOf b Is TimeSpan Then Return If(type = BinaryOperatorType.Minus, CDate(a) - DirectCast(b, TimeSpan), CDate(a) + DirectCast(b, TimeSpan))
            If TypeOf a Is DateTime AndAlso TypeOf b Is DateTime AndAlso type = BinaryOperatorType.Minus Then Return CDate(a) - CDate(b)
            If TypeOf a Is Boolean Then a = If(CBool(a), 1, 0)
            If TypeOf b Is Boolean Then b = If(CBool(b), 1, 0)
            If TypeOf a Is [Enum] Then a = Convert.ToInt64(a, inv)
            If TypeOf b Is [Enum] Then b = Convert.ToInt64(b, inv)
            If TypeOf a Is String Then a = Decimal.Parse(CStr(a), NumberStyles.Float, inv)
            If TypeOf b Is String Then b = Decimal.Parse(CStr(b), NumberStyles.Float, inv)
            Select Case type
                Case BinaryOperatorType.BitwiseAnd : Return Convert.ToInt64(a, inv) And Convert.ToInt64(b, inv)
                Case BinaryOperatorType.BitwiseOr : Return Convert.ToInt64(a, inv) Or Convert.ToInt64(b, inv)
                Case BinaryOperatorType.BitwiseXor : Return Convert.ToInt64(a, inv) Xor Convert.ToInt64(b, inv)
            End Select
            If TypeOf a Is Double OrElse TypeOf b Is Double OrElse TypeOf a Is Single OrElse TypeOf b Is Single Then
                If TypeOf a Is Decimal OrElse TypeOf b Is Decimal Then
                    Return DecimalOp(type, Convert.ToDecimal(a, inv), Convert.ToDecimal(b, inv))
                End If
                Dim x = Convert.ToDouble(a, inv), y = Convert.ToDouble(b, inv)
                Select Case type
                    Case BinaryOperatorType.Plus : Return x + y
                    Case BinaryOperatorType.Minus : Return x - y
                    Case BinaryOperatorType.Multiply : Return x * y
                    Case BinaryOperatorType.Divide : Return x / y
                    Case Else : Return x Mod y
                End Select
            End If
            If TypeOf a Is Decimal OrElse TypeOf b Is Decimal Then Return DecimalOp(type, Convert.ToDecimal(a, inv), Convert.ToDecimal(b, inv))
            If TypeOf a Is Long OrElse TypeOf b Is Long OrElse TypeOf a Is ULong OrElse TypeOf b Is ULong OrElse TypeOf a Is UInteger OrElse TypeOf b Is UInteger Then
                Dim x = Convert.ToInt64(a, inv), y = Convert.ToInt64(b, inv)
                Select Case type
                    Case BinaryOperatorType.Plus : Return x + y
                    Case BinaryOperatorType.Minus : Return x - y
                    Case BinaryOperatorType.Multiply : Return x * y
                    Case BinaryOperatorType.Divide : Return x \ y
                    Case Else : Return x Mod y
                End Select
            End If
            Dim i = Convert.ToInt32(a, inv), j = Convert.ToInt32(b, inv)
            Select Case type
                Case BinaryOperatorType.Plus : Return i + j
                Case BinaryOperatorType.Minus : Return i - j
                Case BinaryOperatorType.Multiply : Return i * j
                Case BinaryOperatorType.Divide : Return i \ j
                Case Else : Return i Mod j
            End Select
        End Function

        Private Shared Function DecimalOp(type As BinaryOperatorType, x As Decimal, y As Decimal) As Object
            Select Case type
                Case BinaryOperatorType.Plus : Return x + y
                Case BinaryOperatorType.Minus : Return x - y
                Case BinaryOperatorType.Multiply : Return x * y
                Case BinaryOperatorType.Divide : Return x / y
                Case Else : Return x Mod y
            End Select
        End Function

        Private Shared Function Str(v As Object) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
            If TypeOf v Is PersistentBase Then v = KeyValue(DirectCast(v, PersistentBase))
            If TypeOf v Is Guid Then Return DirectCast(v, Guid).ToString("D")
            Return Convert.ToString(v, CultureInfo.InvariantCulture)
        End Function

        Private Function FunctionValue(f As FunctionOperator, ctx As Context) As Object
            Dim inv = CultureInfo.InvariantCulture
            Dim args = f.Operands
            Dim arg = Function(i As Integer) Eval(args(i), ctx)
            Select Case f.OperatorType
                Case FunctionOperatorType.Iif
                    Dim i = 0
                    While i + 1 < args.Count
                        If IsTrue(arg(i)) Then Return arg(i + 1)
                        i += 2
                    End While
                    Return If(i < args.Count, arg(i), Nothing)
                Case FunctionOperatorType.Max, FunctionOperatorType.Min
                    If args.Count = 1 Then
                        Return Aggregate(If(ctx.TopLevel, New Object() {}), If(f.OperatorType = FunctionOperatorType.Max, Filtering.Aggregate.Max, Filtering.Aggregate.Min), Nothing, args(0), ctx)
                    End If
                    Dim a = arg(0), b = arg(1)
                    Dim c = CompareValues(a, b)
                    Return If(f.OperatorType = FunctionOperatorType.Max, If(c >= 0, a, b), If(c <= 0, a, b))
                Case FunctionOperatorType.Custom
                    Dim name = CStr(DirectCast(args(0), OperandValue).Value)
                    Dim agg As Aggregate
                    ' Only names that match a member of Aggregate, ignoring case, are accepted
                    ' here, such as "Count" or "Max". They run as a top-level aggregate over the
                    ' objects given to EvaluateOver, with args(1) as the aggregated expression,
                    ' and any other name throws. DevExpress instead looks the name up among the
                    ' registered custom functions.
                    If [Enum].TryParse(name, True, agg) Then Return Aggregate(If(ctx.TopLevel, New Object() {}), agg, Nothing, If(args.Count > 1, args(1), Nothing), ctx)
                    Throw New NotSupportedException("The function '" & name & "' is not known.")
            End Select
            Dim v = args.Select(Function(a) Eval(a, ctx)).ToArray()
            Dim s = Function(i As Integer) Str(v(i))
            Dim n = Function(i As Integer) Convert.ToInt32(v(i), inv)
            Dim d = Function(i As Integer) CDate(Xpo.DB.Helpers.SqliteStore.ConvertTo(v(i), GetType(DateTime)))
            Select Case f.OperatorType
                Case FunctionOperatorType.IsNull
                    If v.Length = 1 Then Return v(0) Is Nothing
                    Return If(v(0), v(1))
                Case FunctionOperatorType.IsNullOrEmpty : Return String.IsNullOrEmpty(s(0))
                Case FunctionOperatorType.Trim : Return s(0)?.Trim()
                Case FunctionOperatorType.Len : Return If(v(0) Is Nothing, Nothing, CObj(s(0).Length))
                Case FunctionOperatorType.Substring
                    If v(0) Is Nothing Then Return Nothing
                    Dim text = s(0), start = n(1)
                    If v.Length > 2 Then Return text.Substring(start, Math.Min(n(2), text.Length - start))
                    Return text.Substring(start)
                Case FunctionOperatorType.Upper : Return s(0)?.ToUpper()
                Case FunctionOperatorType.Lower : Return s(0)?.ToLower()
                Case FunctionOperatorType.Concat : Return String.Concat(v.Select(Function(x) If(Str(x), "")))
                Case FunctionOperatorType.Ascii : Return If(String.IsNullOrEmpty(s(0)), Nothing, CObj(AscW(s(0)(0))))
                Case FunctionOperatorType.Char : Return ChrW(n(0)).ToString()
                Case FunctionOperatorType.ToStr : Return s(0)
                Case FunctionOperatorType.Replace : Return s(0)?.Replace(s(1), If(s(2), ""))
                Case FunctionOperatorType.Reverse : Return If(v(0) Is Nothing, Nothing, New String(s(0).Reverse().ToArray()))
                Case FunctionOperatorType.Insert : Return s(0)?.Insert(n(1), s(2))
                Case FunctionOperatorType.CharIndex
                    If v.Length > 2 Then Return s(1).IndexOf(s(0), n(2), StringComparison.Ordinal)
                    Return s(1).IndexOf(s(0), StringComparison.Ordinal)
                Case FunctionOperatorType.Remove
                    If v.Length > 2 Then Return s(0)?.Remove(n(1), n(2))
                    Return s(0)?.Remove(n(1))
                Case FunctionOperatorType.PadLeft
                    If v(0) Is Nothing Then Return Nothing
                    Return s(0).PadLeft(n(1), If(v.Length > 2, s(2)(0), " "c))
                Case FunctionOperatorType.PadRight
                    If v(0) Is Nothing Then Return Nothing
                    Return s(0).PadRight(n(1), If(v.Length > 2, s(2)(0), " "c))
                Case FunctionOperatorType.StartsWith : Return s(0) IsNot Nothing AndAlso s(0).StartsWith(s(1), StringComparison.OrdinalIgnoreCase)
                Case FunctionOperatorType.EndsWith : Return s(0) IsNot Nothing AndAlso s(0).EndsWith(s(1), StringComparison.OrdinalIgnoreCase)
                Case FunctionOperatorType.Contains : Return s(0) IsNot Nothing AndAlso s(0).IndexOf(s(1), StringComparison.OrdinalIgnoreCase) >= 0
                Case FunctionOperatorType.ToInt : Return If(v(0) Is Nothing, Nothing, Xpo.DB.Helpers.SqliteStore.ConvertTo(v(0), GetType(Integer)))
                Case FunctionOperatorType.ToLong : Return If(v(0) Is Nothing, Nothing, Xpo.DB.Helpers.SqliteStore.ConvertTo(v(0), GetType(Long)))
                Case FunctionOperatorType.ToFloat : Return If(v(0) Is Nothing, Nothing, Xpo.DB.Helpers.SqliteStore.ConvertTo(v(0), GetType(Single)))
                Case FunctionOperatorType.ToDouble : Return If(v(0) Is Nothing, Nothing, Xpo.DB.Helpers.SqliteStore.ConvertTo(v(0), GetType(Double)))
                Case FunctionOperatorType.ToDecimal : Return If(v(0) Is Nothing, Nothing, Xpo.DB.Helpers.SqliteStore.ConvertTo(v(0), GetType(Decimal)))
                Case FunctionOperatorType.Round
                    If v(0) Is Nothing Then Return Nothing
                    Dim digits = If(v.Length > 1, n(1), 0)
                    If TypeOf v(0) Is Decimal Then Return Math.Round(CDec(v(0)), digits, MidpointRounding.AwayFromZero)
                    Return Math.Round(Convert.ToDouble(v(0), inv), digits, MidpointRounding.AwayFromZero)
                Case FunctionOperatorType.Abs
                    If TypeOf v(0) Is Decimal Then Return Math.Abs(CDec(v(0)))
                    Return Math.Abs(Convert.ToDouble(v(0), inv))
                Case FunctionOperatorType.Floor : Return Math.Floor(Convert.ToDouble(v(0), inv))
                Case FunctionOperatorType.Ceiling : Return Math.Ceiling(Convert.ToDouble(v(0), inv))
                Case FunctionOperatorType.Sqrt : Return Math.Sqrt(Convert.ToDouble(v(0), inv))
                Case FunctionOperatorType.Power : Return Math.Pow(Convert.ToDouble(v(0), inv), Convert.ToDouble(v(1), inv))
                Case FunctionOperatorType.Now : Return DateTime.Now
                Case FunctionOperatorType.UtcNow : Return DateTime.UtcNow
                Case FunctionOperatorType.Today : Return DateTime.Today
                Case FunctionOperatorType.GetDate : Return If(v(0) Is Nothing, Nothing, CObj(d(0).Date))
                Case FunctionOperatorType.GetYear : Return If(v(0) Is Nothing, Nothing, CObj(d(0).Year))
                Case FunctionOperatorType.GetMonth : Return If(v(0) Is Nothing, Nothing, CObj(d(0).Month))
                Case FunctionOperatorType.GetDay : Return If(v(0) Is Nothing, Nothing, CObj(d(0).Day))
                Case FunctionOperatorType.GetHour : Return If(v(0) Is Nothing, Nothing, CObj(d(0).Hour))
                Case FunctionOperatorType.GetMinute : Return If(v(0) Is Nothing, Nothing, CObj(d(0).Minute))
                Case FunctionOperatorType.GetSecond : Return If(v(0) Is Nothing, Nothing, CObj(d(0).Second))
                Case FunctionOperatorType.GetDayOfWeek : Return If(v(0) Is Nothing, Nothing, CObj(CInt(d(0).DayOfWeek)))
                Case FunctionOperatorType.GetDayOfYear : Return If(v(0) Is Nothing, Nothing, CObj(d(0).DayOfYear))
                Case FunctionOperatorType.GetTimeOfDay : Return If(v(0) Is Nothing, Nothing, CObj(d(0).TimeOfDay))
                Case FunctionOperatorType.AddDays : Return If(v(0) Is Nothing, Nothing, CObj(d(0).AddDays(Convert.ToDouble(v(1), inv))))
                Case FunctionOperatorType.AddHours : Return If(v(0) Is Nothing, Nothing, CObj(d(0).AddHours(Convert.ToDouble(v(1), inv))))
                Case FunctionOperatorType.AddMinutes : Return If(v(0) Is Nothing, Nothing, CObj(d(0).AddMinutes(Convert.ToDouble(v(1), inv))))
                Case FunctionOperatorType.AddSeconds : Return If(v(0) Is Nothing, Nothing, CObj(d(0).AddSeconds(Convert.ToDouble(v(1), inv))))
                Case FunctionOperatorType.AddMilliSeconds : Return If(v(0) Is Nothing, Nothing, CObj(d(0).AddMilliseconds(Convert.ToDouble(v(1), inv))))
                Case FunctionOperatorType.AddTicks : Return If(v(0) Is Nothing, Nothing, CObj(d(0).AddTicks(Convert.ToInt64(v(1), inv))))
                Case FunctionOperatorType.AddMonths : Return If(v(0) Is Nothing, Nothing, CObj(d(0).AddMonths(n(1))))
                Case FunctionOperatorType.AddYears : Return If(v(0) Is Nothing, Nothing, CObj(d(0).AddYears(n(1))))
                Case FunctionOperatorType.DateDiffDay : Return CInt((d(1).Date - d(0).Date).TotalDays)
                Case FunctionOperatorType.DateDiffHour : Return CInt(Math.Floor((d(1) - d(0)).TotalHours))
                Case FunctionOperatorType.DateDiffMinute : Return CInt(Math.Floor((d(1) - d(0)).TotalMinutes))
                Case FunctionOperatorType.DateDiffSecond : Return CInt(Math.Floor((d(1) - d(0)).TotalSeconds))
                Case FunctionOperatorType.DateDiffMonth : Return (d(1).Year - d(0).Year) * 12 + d(1).Month - d(0).Month
                Case FunctionOperatorType.DateDiffYear : Return d(1).Year - d(0).Year
            End Select
            ' Any function type without a case above throws NotSupportedException here. So
            ' functions that the DevExpress evaluator computes, such as Log, Exp, Sign or
            ' GetMilliSecond, fail in this stub.
            Throw New NotSupportedException("The function " & f.OperatorType.ToString() & " is not supported.")
        End Function
    End Class

    Public Class InvalidPropertyPathException
        Inherits Exception
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace

Namespace DevExpress.Xpo.Helpers
    ''' <summary>Reads member values of persistent objects for the evaluator.</summary>
    Public Class EvaluatorContextDescriptorXpo
        Private ReadOnly _classInfo As XPClassInfo
        Public Sub New(classInfo As XPClassInfo)
            _classInfo = classInfo
        End Sub
        Public Overridable Function GetPropertyValue(source As Object, propertyPath As DevExpress.Data.Filtering.Helpers.EvaluatorProperty) As Object
            Dim obj = TryCast(source, PersistentBase)
            Return DevExpress.Data.Filtering.Helpers.CriteriaEvaluator.ReadPath(source, propertyPath.PropertyPath, If(obj Is Nothing, Nothing, obj.Session))
        End Function
    End Class
End Namespace
