' Stand-in for DevExpress.Data.Filtering: the criteria operators, their text form and the parser of the criteria language.
Imports System.Globalization
Imports System.Text

Namespace DevExpress.Data.Filtering

    Public Enum BinaryOperatorType
        Equal
        NotEqual
        Greater
        Less
        LessOrEqual
        GreaterOrEqual
        [Like]
        BitwiseAnd
        BitwiseOr
        BitwiseXor
        Divide
        Modulo
        Multiply
        Plus
        Minus
    End Enum

    Public Enum UnaryOperatorType
        BitwiseNot
        Plus
        Minus
        [Not]
        IsNull
    End Enum

    Public Enum GroupOperatorType
        [And]
        [Or]
    End Enum

    Public Enum Aggregate
        Exists
        Count
        Max
        Min
        Avg
        Sum
        [Single]
    End Enum

    Public Enum FunctionOperatorType
        None
        Custom
        Iif
        IsNull
        IsNullOrEmpty
        Trim
        Len
        Substring
        Upper
        Lower
        Concat
        Ascii
        [Char]
        ToStr
        Replace
        Reverse
        Insert
        CharIndex
        Remove
        PadLeft
        PadRight
        StartsWith
        EndsWith
        Contains
        ToInt
        ToLong
        ToFloat
        ToDouble
        ToDecimal
        Round
        Abs
        Floor
        Ceiling
        Sqrt
        Power
        Max
        Min
        GetDate
        GetYear
        GetMonth
        GetDay
        GetHour
        GetMinute
        GetSecond
        GetDayOfWeek
        GetDayOfYear
        GetTimeOfDay
        AddDays
        AddHours
        AddMinutes
        AddSeconds
        AddMonths
        AddYears
        AddTicks
        AddMilliSeconds
        Now
        UtcNow
        Today
        DateDiffDay
        DateDiffHour
        DateDiffMinute
        DateDiffSecond
        DateDiffMonth
        DateDiffYear
    End Enum

    ''' <summary>A criteria tree: built in code or parsed from its text, evaluated by the object store.</summary>
    Public MustInherit Class CriteriaOperator

        Public Shared Function Parse(criteria As String, ParamArray parameters As Object()) As CriteriaOperator
            If String.IsNullOrWhiteSpace(criteria) Then Return Nothing
            Return New CriteriaParser(criteria, parameters).ParseAll()
        End Function

        Public Shared Function TryParse(criteria As String, ParamArray parameters As Object()) As CriteriaOperator
            Try
                Return Parse(criteria, parameters)
            Catch ex As CriteriaParserException
                Return Nothing
            End Try
        End Function

        Public Shared Function [And](ParamArray operands As CriteriaOperator()) As CriteriaOperator
            Return GroupOperator.Combine(GroupOperatorType.And, operands)
        End Function

        Public Shared Function [And](operands As IEnumerable(Of CriteriaOperator)) As CriteriaOperator
            Return GroupOperator.Combine(GroupOperatorType.And, operands.ToArray())
        End Function

        Public Shared Function [Or](ParamArray operands As CriteriaOperator()) As CriteriaOperator
            Return GroupOperator.Combine(GroupOperatorType.Or, operands)
        End Function

        Public Shared Function [Or](operands As IEnumerable(Of CriteriaOperator)) As CriteriaOperator
            Return GroupOperator.Combine(GroupOperatorType.Or, operands.ToArray())
        End Function

        Public Overloads Shared Function ToString(criteria As CriteriaOperator) As String
            If criteria Is Nothing Then Return String.Empty
            Return criteria.ToString()
        End Function

        Public Shared Function Clone(criteria As CriteriaOperator) As CriteriaOperator
            If criteria Is Nothing Then Return Nothing
            ' Copies by printing the tree to text and parsing it back, unlike the library's Clone,
            ' which copies the operator tree itself. So anything without its own literal form here
            ' changes on the way: an enum value returns as an integer (1 rather than the enum),
            ' another object returns as its quoted ToString text, and an OperandParameter returns
            ' as a plain OperandValue holding its value.
            Return Parse(criteria.ToString())
        End Function

        Public Shared Function FromLambda(Of T)(expression As System.Linq.Expressions.Expression(Of Func(Of T, Boolean))) As CriteriaOperator
            Return LambdaCriteriaConverter.Convert(expression.Body)
        End Function

        Public Shared Function FromLambda(Of T, TResult)(expression As System.Linq.Expressions.Expression(Of Func(Of T, TResult))) As CriteriaOperator
            Return LambdaCriteriaConverter.Convert(expression.Body)
        End Function

        Public Overrides Function Equals(obj As Object) As Boolean
            Dim other = TryCast(obj, CriteriaOperator)
            If other Is Nothing Then Return False
            Return other.GetType() Is Me.GetType() AndAlso other.ToString() = Me.ToString()
        End Function

        Public Overrides Function GetHashCode() As Integer
            Return ToString().GetHashCode()
        End Function

        Public Shared Operator And(left As CriteriaOperator, right As CriteriaOperator) As CriteriaOperator
            Return GroupOperator.Combine(GroupOperatorType.And, left, right)
        End Operator

        Public Shared Operator Or(left As CriteriaOperator, right As CriteriaOperator) As CriteriaOperator
            Return GroupOperator.Combine(GroupOperatorType.Or, left, right)
        End Operator

        Public Shared Operator Not(operand As CriteriaOperator) As CriteriaOperator
            Return New UnaryOperator(UnaryOperatorType.Not, operand)
        End Operator

        Friend Shared Function Text(op As CriteriaOperator) As String
            If op Is Nothing Then Return "Null"
            Return op.ToString()
        End Function
    End Class

    Public Class CriteriaParserException
        Inherits Exception
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class OperandProperty
        Inherits CriteriaOperator
        Public Sub New()
        End Sub
        Public Sub New(propertyName As String)
            Me.PropertyName = propertyName
        End Sub
        Public Property PropertyName As String
        Public Overrides Function ToString() As String
            Return "[" & PropertyName & "]"
        End Function
    End Class

    Public Class OperandValue
        Inherits CriteriaOperator
        Public Sub New()
        End Sub
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Overridable Property Value As Object
        Public Overrides Function ToString() As String
            Return ValueText(Value)
        End Function
        Friend Shared Function ValueText(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return "Null"
            Select Case True
                Case TypeOf value Is String
                    Return "'" & CStr(value).Replace("'", "''") & "'"
                Case TypeOf value Is Char
                    Return "'" & CStr(value).Replace("'", "''") & "'c"
                Case TypeOf value Is Boolean
                    Return If(CBool(value), "True", "False")
                Case TypeOf value Is DateTime
                    Return "#" & CDate(value).ToString("yyyy-MM-dd HH:mm:ss.FFFFFFF", CultureInfo.InvariantCulture).TrimEnd("."c) & "#"
                Case TypeOf value Is Guid
                    Return "{" & value.ToString() & "}"
                Case TypeOf value Is Decimal
                    Return CDec(value).ToString(CultureInfo.InvariantCulture) & "m"
                Case TypeOf value Is Double
                    Return CDbl(value).ToString("R", CultureInfo.InvariantCulture)
                Case TypeOf value Is Single
                    Return CSng(value).ToString("R", CultureInfo.InvariantCulture) & "f"
                Case TypeOf value Is Long
                    Return CLng(value).ToString(CultureInfo.InvariantCulture) & "L"
                Case TypeOf value Is [Enum]
                    Return Convert.ToInt64(value).ToString(CultureInfo.InvariantCulture)
                Case TypeOf value Is IConvertible
                    Return Convert.ToString(value, CultureInfo.InvariantCulture)
                Case Else
                    Return "'" & value.ToString().Replace("'", "''") & "'"
            End Select
        End Function
    End Class

    Public Class ConstantValue
        Inherits OperandValue
        Public Sub New()
        End Sub
        Public Sub New(value As Object)
            MyBase.New(value)
        End Sub
    End Class

    ''' <summary>
    ''' This stub gives OperandParameter no ToString of its own, so it prints only its value through
    ''' OperandValue.ValueText and its ParameterName never reaches the criteria text. The library
    ''' writes a named parameter as ?Name instead.
    ''' </summary>
    Public Class OperandParameter
        Inherits OperandValue
        Public Sub New()
        End Sub
        Public Sub New(parameterName As String)
            Me.ParameterName = parameterName
        End Sub
        Public Sub New(parameterName As String, value As Object)
            MyBase.New(value)
            Me.ParameterName = parameterName
        End Sub
        Public Property ParameterName As String
    End Class

    Public Class BinaryOperator
        Inherits CriteriaOperator
        Public Sub New()
        End Sub
        Public Sub New(leftOperand As CriteriaOperator, rightOperand As CriteriaOperator, type As BinaryOperatorType)
            Me.LeftOperand = leftOperand
            Me.RightOperand = rightOperand
            Me.OperatorType = type
        End Sub
        Public Sub New(propertyName As String, value As Object, type As BinaryOperatorType)
            Me.New(New OperandProperty(propertyName), New OperandValue(value), type)
        End Sub
        Public Sub New(propertyName As String, value As Object)
            Me.New(propertyName, value, BinaryOperatorType.Equal)
        End Sub
        Public Property LeftOperand As CriteriaOperator
        Public Property RightOperand As CriteriaOperator
        Public Property OperatorType As BinaryOperatorType
        Public Overrides Function ToString() As String
            Dim sign As String
            Select Case OperatorType
                Case BinaryOperatorType.Equal : sign = "="
                Case BinaryOperatorType.NotEqual : sign = "<>"
                Case BinaryOperatorType.Greater : sign = ">"
                Case BinaryOperatorType.Less : sign = "<"
                Case BinaryOperatorType.LessOrEqual : sign = "<="
                Case BinaryOperatorType.GreaterOrEqual : sign = ">="
                Case BinaryOperatorType.Like : sign = "Like"
                Case BinaryOperatorType.BitwiseAnd : sign = "&"
                Case BinaryOperatorType.BitwiseOr : sign = "|"
                Case BinaryOperatorType.BitwiseXor : sign = "^"
                Case BinaryOperatorType.Divide : sign = "/"
                Case BinaryOperatorType.Modulo : sign = "%"
                Case BinaryOperatorType.Multiply : sign = "*"
                Case BinaryOperatorType.Plus : sign = "+"
                Case Else : sign = "-"
            End Select
            Return "(" & Text(LeftOperand) & " " & sign & " " & Text(RightOperand) & ")"
        End Function
    End Class

    Public Class UnaryOperator
        Inherits CriteriaOperator
        Public Sub New()
        End Sub
        Public Sub New(operatorType As UnaryOperatorType, operand As CriteriaOperator)
            Me.OperatorType = operatorType
            Me.Operand = operand
        End Sub
        Public Sub New(operatorType As UnaryOperatorType, propertyName As String)
            Me.New(operatorType, New OperandProperty(propertyName))
        End Sub
        Public Property OperatorType As UnaryOperatorType
        Public Property Operand As CriteriaOperator
        Public Overrides Function ToString() As String
            Select Case OperatorType
                Case UnaryOperatorType.IsNull : Return Text(Operand) & " Is Null"
                Case UnaryOperatorType.Not : Return "Not (" & Text(Operand) & ")"
                Case UnaryOperatorType.Minus : Return "-" & Text(Operand)
                Case UnaryOperatorType.Plus : Return "+" & Text(Operand)
                Case Else : Return "~" & Text(Operand)
            End Select
        End Function
    End Class

    Public Class GroupOperator
        Inherits CriteriaOperator
        Private ReadOnly _operands As New CriteriaOperatorCollection()
        Public Sub New()
        End Sub
        Public Sub New(ParamArray operands As CriteriaOperator())
            Me.New(GroupOperatorType.And, operands)
        End Sub
        Public Sub New(type As GroupOperatorType, ParamArray operands As CriteriaOperator())
            OperatorType = type
            _operands.AddRange(operands)
        End Sub
        Public Sub New(type As GroupOperatorType, operands As IEnumerable(Of CriteriaOperator))
            OperatorType = type
            _operands.AddRange(operands)
        End Sub
        Public Property OperatorType As GroupOperatorType
        Public ReadOnly Property Operands As CriteriaOperatorCollection
            Get
                Return _operands
            End Get
        End Property
        Public Shared Function Combine(type As GroupOperatorType, ParamArray operands As CriteriaOperator()) As CriteriaOperator
            Dim parts As New List(Of CriteriaOperator)
            For Each op In operands
                If op Is Nothing Then Continue For
                Dim g = TryCast(op, GroupOperator)
                If g IsNot Nothing AndAlso g.OperatorType = type Then
                    parts.AddRange(g.Operands)
                Else
                    parts.Add(op)
                End If
            Next
            If parts.Count = 0 Then Return Nothing
            If parts.Count = 1 Then Return parts(0)
            Return New GroupOperator(type, parts)
        End Function
        Public Shared Function Combine(type As GroupOperatorType, operands As IEnumerable(Of CriteriaOperator)) As CriteriaOperator
            Return Combine(type, operands.ToArray())
        End Function
        Public Shared Function [And](ParamArray operands As CriteriaOperator()) As CriteriaOperator
            Return Combine(GroupOperatorType.And, operands)
        End Function
        Public Shared Function [Or](ParamArray operands As CriteriaOperator()) As CriteriaOperator
            Return Combine(GroupOperatorType.Or, operands)
        End Function
        Public Overrides Function ToString() As String
            Dim joiner = If(OperatorType = GroupOperatorType.And, " And ", " Or ")
            Return "(" & String.Join(joiner, _operands.Select(Function(o) Text(o))) & ")"
        End Function
    End Class

    Public Class CriteriaOperatorCollection
        Inherits List(Of CriteriaOperator)
        Public Sub New()
        End Sub
        Public Sub New(capacity As Integer)
            MyBase.New(capacity)
        End Sub
    End Class

    Public Class InOperator
        Inherits CriteriaOperator
        Private ReadOnly _operands As New CriteriaOperatorCollection()
        Public Sub New()
        End Sub
        Public Sub New(leftOperand As CriteriaOperator, ParamArray operands As CriteriaOperator())
            Me.LeftOperand = leftOperand
            _operands.AddRange(operands)
        End Sub
        Public Sub New(leftOperand As CriteriaOperator, operands As IEnumerable(Of CriteriaOperator))
            Me.LeftOperand = leftOperand
            _operands.AddRange(operands)
        End Sub
        Public Sub New(propertyName As String, values As IEnumerable)
            Me.LeftOperand = New OperandProperty(propertyName)
            For Each v In values
                _operands.Add(If(TypeOf v Is CriteriaOperator, DirectCast(v, CriteriaOperator), New OperandValue(v)))
            Next
        End Sub
        Public Sub New(propertyName As String, ParamArray values As Object())
            Me.New(propertyName, DirectCast(values, IEnumerable))
        End Sub
        Public Property LeftOperand As CriteriaOperator
        Public ReadOnly Property Operands As CriteriaOperatorCollection
            Get
                Return _operands
            End Get
        End Property
        Public Overrides Function ToString() As String
            Return Text(LeftOperand) & " In (" & String.Join(", ", _operands.Select(Function(o) Text(o))) & ")"
        End Function
    End Class

    Public Class BetweenOperator
        Inherits CriteriaOperator
        Public Sub New()
        End Sub
        Public Sub New(testExpression As CriteriaOperator, beginExpression As CriteriaOperator, endExpression As CriteriaOperator)
            Me.TestExpression = testExpression
            Me.BeginExpression = beginExpression
            Me.EndExpression = endExpression
        End Sub
        Public Sub New(propertyName As String, beginValue As Object, endValue As Object)
            Me.New(New OperandProperty(propertyName), New OperandValue(beginValue), New OperandValue(endValue))
        End Sub
        Public Property TestExpression As CriteriaOperator
        Public Property BeginExpression As CriteriaOperator
        Public Property EndExpression As CriteriaOperator
        Public Overrides Function ToString() As String
            Return Text(TestExpression) & " Between(" & Text(BeginExpression) & ", " & Text(EndExpression) & ")"
        End Function
    End Class

    Public Class FunctionOperator
        Inherits CriteriaOperator
        Private ReadOnly _operands As New CriteriaOperatorCollection()
        Public Sub New()
        End Sub
        Public Sub New(type As FunctionOperatorType, ParamArray operands As CriteriaOperator())
            OperatorType = type
            _operands.AddRange(operands)
        End Sub
        Public Sub New(type As FunctionOperatorType, operands As IEnumerable(Of CriteriaOperator))
            OperatorType = type
            _operands.AddRange(operands)
        End Sub
        Public Sub New(customFunctionName As String, ParamArray operands As CriteriaOperator())
            OperatorType = FunctionOperatorType.Custom
            _operands.Add(New OperandValue(customFunctionName))
            _operands.AddRange(operands)
        End Sub
        Public Property OperatorType As FunctionOperatorType
        Public ReadOnly Property Operands As CriteriaOperatorCollection
            Get
                Return _operands
            End Get
        End Property
        Public Overrides Function ToString() As String
            If OperatorType = FunctionOperatorType.Custom Then
                Dim name = CStr(DirectCast(_operands(0), OperandValue).Value)
                Return name & "(" & String.Join(", ", _operands.Skip(1).Select(Function(o) Text(o))) & ")"
            End If
            Return OperatorType.ToString() & "(" & String.Join(", ", _operands.Select(Function(o) Text(o))) & ")"
        End Function
    End Class

    ''' <summary>An aggregate over a collection property: [Items][condition].Sum([Value]).</summary>
    Public Class AggregateOperand
        Inherits CriteriaOperator
        Public Sub New()
        End Sub
        Public Sub New(collectionProperty As OperandProperty, aggregatedExpression As CriteriaOperator, type As Aggregate, condition As CriteriaOperator)
            Me.CollectionProperty = collectionProperty
            Me.AggregatedExpression = aggregatedExpression
            Me.AggregateType = type
            Me.Condition = condition
        End Sub
        Public Sub New(collectionProperty As String, type As Aggregate)
            Me.New(New OperandProperty(collectionProperty), Nothing, type, Nothing)
        End Sub
        Public Property CollectionProperty As OperandProperty
        Public Property AggregatedExpression As CriteriaOperator
        Public Property AggregateType As Aggregate
        Public Property Condition As CriteriaOperator
        Public ReadOnly Property IsTopLevel As Boolean
            Get
                Return CollectionProperty Is Nothing
            End Get
        End Property
        Public Overrides Function ToString() As String
            Dim head = If(CollectionProperty Is Nothing, "", CollectionProperty.ToString())
            Return head & "[" & If(Condition Is Nothing, "", Condition.ToString()) & "]." & AggregateType.ToString() & "(" & If(AggregatedExpression Is Nothing, "", AggregatedExpression.ToString()) & ")"
        End Function
    End Class

    ''' <summary>A free join over all objects of a class: [&lt;Sale&gt;][^.OID = OID].Single().</summary>
    Public Class JoinOperand
        Inherits CriteriaOperator
        Public Sub New()
        End Sub
        Public Sub New(joinTypeName As String, condition As CriteriaOperator, type As Aggregate, aggregatedExpression As CriteriaOperator)
            Me.JoinTypeName = joinTypeName
            Me.Condition = condition
            Me.AggregateType = type
            Me.AggregatedExpression = aggregatedExpression
        End Sub
        Public Property JoinTypeName As String
        Public Property Condition As CriteriaOperator
        Public Property AggregateType As Aggregate
        Public Property AggregatedExpression As CriteriaOperator
        Public Overrides Function ToString() As String
            Return "[<" & JoinTypeName & ">][" & If(Condition Is Nothing, "", Condition.ToString()) & "]." & AggregateType.ToString() & "(" & If(AggregatedExpression Is Nothing, "", AggregatedExpression.ToString()) & ")"
        End Function
    End Class

    ''' <summary>Reads the criteria language into an operator tree (recursive descent).</summary>
    Friend Class CriteriaParser
        Private ReadOnly _text As String
        Private ReadOnly _parameters As Object()
        Private _pos As Integer
        Private _parameterIndex As Integer

        Public Sub New(text As String, parameters As Object())
            _text = text
            _parameters = If(parameters, New Object() {})
        End Sub

        Public Function ParseAll() As CriteriaOperator
            Dim result = ParseOr()
            SkipSpaces()
            If _pos < _text.Length Then Fail("unexpected '" & _text.Substring(_pos) & "'")
            Return result
        End Function

        Private Sub Fail(message As String)
            Throw New CriteriaParserException("Criteria '" & _text & "': " & message & " at " & _pos.ToString())
        End Sub

        Private Sub SkipSpaces()
            While _pos < _text.Length AndAlso Char.IsWhiteSpace(_text(_pos))
                _pos += 1
            End While
        End Sub

        Private Function Peek(token As String) As Boolean
            SkipSpaces()
            Return String.Compare(_text, _pos, token, 0, token.Length, StringComparison.Ordinal) = 0
        End Function

        Private Function Accept(token As String) As Boolean
            If Peek(token) Then
                _pos += token.Length
                Return True
            End If
            Return False
        End Function

        Private Sub Expect(token As String)
            If Not Accept(token) Then Fail("'" & token & "' expected")
        End Sub

        ''' <summary>Accepts a keyword (case-insensitive) that is not followed by a letter or digit.</summary>
        Private Function AcceptWord(word As String) As Boolean
            SkipSpaces()
            If _pos + word.Length > _text.Length Then Return False
            If String.Compare(_text, _pos, word, 0, word.Length, StringComparison.OrdinalIgnoreCase) <> 0 Then Return False
            Dim after = _pos + word.Length
            If after < _text.Length AndAlso (Char.IsLetterOrDigit(_text(after)) OrElse _text(after) = "_"c) Then Return False
            _pos = after
            Return True
        End Function

        Private Function ParseOr() As CriteriaOperator
            Dim left = ParseAnd()
            Dim parts As New List(Of CriteriaOperator) From {left}
            While AcceptWord("Or") OrElse Accept("||")
                parts.Add(ParseAnd())
            End While
            If parts.Count = 1 Then Return left
            Return New GroupOperator(GroupOperatorType.Or, parts)
        End Function

        Private Function ParseAnd() As CriteriaOperator
            Dim left = ParseNot()
            Dim parts As New List(Of CriteriaOperator) From {left}
            While AcceptWord("And") OrElse Accept("&&")
                parts.Add(ParseNot())
            End While
            If parts.Count = 1 Then Return left
            Return New GroupOperator(GroupOperatorType.And, parts)
        End Function

        Private Function ParseNot() As CriteriaOperator
            If AcceptWord("Not") OrElse (Peek("!") AndAlso Not Peek("!=") AndAlso Accept("!")) Then
                Return New UnaryOperator(UnaryOperatorType.Not, ParseNot())
            End If
            Return ParseComparison()
        End Function

        Private Function ParseComparison() As CriteriaOperator
            Dim left = ParseBitwise()
            Do
                If AcceptWord("Is") Then
                    Dim negate = AcceptWord("Not")
                    If Not AcceptWord("Null") Then Fail("Null expected")
                    Dim isNull As CriteriaOperator = New UnaryOperator(UnaryOperatorType.IsNull, left)
                    left = If(negate, New UnaryOperator(UnaryOperatorType.Not, isNull), isNull)
                    Continue Do
                End If
                Dim save = _pos
                Dim negated = AcceptWord("Not")
                If AcceptWord("In") Then
                    Expect("(")
                    Dim items As New List(Of CriteriaOperator)
                    If Not Accept(")") Then
                        Do
                            items.Add(ParseOr())
                        Loop While Accept(",")
                        Expect(")")
                    End If
                    Dim op As CriteriaOperator = New InOperator(left, items)
                    left = If(negated, New UnaryOperator(UnaryOperatorType.Not, op), op)
                    Continue Do
                End If
                If AcceptWord("Between") Then
                    Expect("(")
                    Dim b = ParseOr()
                    Expect(",")
                    Dim e = ParseOr()
                    Expect(")")
                    Dim op As CriteriaOperator = New BetweenOperator(left, b, e)
                    left = If(negated, New UnaryOperator(UnaryOperatorType.Not, op), op)
                    Continue Do
                End If
                If AcceptWord("Like") Then
                    Dim op As CriteriaOperator = New BinaryOperator(left, ParseBitwise(), BinaryOperatorType.Like)
                    left = If(negated, New UnaryOperator(UnaryOperatorType.Not, op), op)
                    Continue Do
                End If
                _pos = save
                Dim type As BinaryOperatorType
                If Accept("==") OrElse Accept("=") Then
                    type = BinaryOperatorType.Equal
                ElseIf Accept("<>") OrElse Accept("!=") Then
                    type = BinaryOperatorType.NotEqual
                ElseIf Accept("<=") Then
                    type = BinaryOperatorType.LessOrEqual
                ElseIf Accept(">=") Then
                    type = BinaryOperatorType.GreaterOrEqual
                ElseIf Accept("<") Then
                    type = BinaryOperatorType.Less
                ElseIf Accept(">") Then
                    type = BinaryOperatorType.Greater
                Else
                    Exit Do
                End If
                left = New BinaryOperator(left, ParseBitwise(), type)
            Loop
            Return left
        End Function

        Private Function ParseBitwise() As CriteriaOperator
            Dim left = ParseAdditive()
            Do
                If Peek("&&") OrElse Peek("||") Then Exit Do
                If Accept("&") Then
                    left = New BinaryOperator(left, ParseAdditive(), BinaryOperatorType.BitwiseAnd)
                ElseIf Accept("|") Then
                    left = New BinaryOperator(left, ParseAdditive(), BinaryOperatorType.BitwiseOr)
                Else
                    Exit Do
                End If
            Loop
            Return left
        End Function

        Private Function ParseAdditive() As CriteriaOperator
            Dim left = ParseMultiplicative()
            Do
                If Accept("+") Then
                    left = New BinaryOperator(left, ParseMultiplicative(), BinaryOperatorType.Plus)
                ElseIf Accept("-") Then
                    left = New BinaryOperator(left, ParseMultiplicative(), BinaryOperatorType.Minus)
                Else
                    Exit Do
                End If
            Loop
            Return left
        End Function

        Private Function ParseMultiplicative() As CriteriaOperator
            Dim left = ParseUnary()
            Do
                If Accept("*") Then
                    left = New BinaryOperator(left, ParseUnary(), BinaryOperatorType.Multiply)
                ElseIf Accept("/") Then
                    left = New BinaryOperator(left, ParseUnary(), BinaryOperatorType.Divide)
                ElseIf Accept("%") Then
                    left = New BinaryOperator(left, ParseUnary(), BinaryOperatorType.Modulo)
                Else
                    Exit Do
                End If
            Loop
            Return left
        End Function

        Private Function ParseUnary() As CriteriaOperator
            If Accept("-") Then
                Dim operand = ParseUnary()
                Dim v = TryCast(operand, OperandValue)
                If v IsNot Nothing AndAlso TypeOf v IsNot OperandParameter AndAlso v.Value IsNot Nothing AndAlso IsNumber(v.Value) Then
                    Return New OperandValue(Negate(v.Value))
                End If
                Return New UnaryOperator(UnaryOperatorType.Minus, operand)
            End If
            If Accept("+") Then Return New UnaryOperator(UnaryOperatorType.Plus, ParseUnary())
            If Accept("~") Then Return New UnaryOperator(UnaryOperatorType.BitwiseNot, ParseUnary())
            Return ParsePostfix(ParsePrimary())
        End Function

        Private Shared Function IsNumber(value As Object) As Boolean
            Return TypeOf value Is Integer OrElse TypeOf value Is Long OrElse TypeOf value Is Decimal OrElse TypeOf value Is Double OrElse TypeOf value Is Single
        End Function

        Private Shared Function Negate(value As Object) As Object
            Select Case True
                Case TypeOf value Is Integer : Return -CInt(value)
                Case TypeOf value Is Long : Return -CLng(value)
                Case TypeOf value Is Decimal : Return -CDec(value)
                Case TypeOf value Is Single : Return -CSng(value)
                Case Else : Return -CDbl(value)
            End Select
        End Function

        ''' <summary>A property or a collection followed by [condition] and/or .Aggregate(expression).</summary>
        Private Function ParsePostfix(primary As CriteriaOperator) As CriteriaOperator
            Dim prop = TryCast(primary, OperandProperty)
            If prop Is Nothing Then Return primary
            SkipSpaces()
            If Peek("[") Then
                Expect("[")
                Dim condition As CriteriaOperator = Nothing
                If Not Accept("]") Then
                    condition = ParseOr()
                    Expect("]")
                End If
                Dim agg = Aggregate.Exists
                Dim expression As CriteriaOperator = Nothing
                If Accept(".") Then ParseAggregateCall(agg, expression)
                If prop.PropertyName.StartsWith("<") AndAlso prop.PropertyName.EndsWith(">") Then
                    Return New JoinOperand(prop.PropertyName.Substring(1, prop.PropertyName.Length - 2), condition, agg, expression)
                End If
                Return New AggregateOperand(prop, expression, agg, condition)
            End If
            Return primary
        End Function

        Private Sub ParseAggregateCall(ByRef agg As Aggregate, ByRef expression As CriteriaOperator)
            Dim name = ReadIdentifier()
            If Not [Enum].TryParse(name, True, agg) Then Fail("aggregate expected")
            Expect("(")
            If Not Accept(")") Then
                expression = ParseOr()
                Expect(")")
            End If
        End Sub

        Private Function ReadIdentifier() As String
            SkipSpaces()
            Dim start = _pos
            While _pos < _text.Length AndAlso (Char.IsLetterOrDigit(_text(_pos)) OrElse _text(_pos) = "_"c)
                _pos += 1
            End While
            If start = _pos Then Fail("name expected")
            Return _text.Substring(start, _pos - start)
        End Function

        Private Shared ReadOnly AggregateNames As String() = {"Exists", "Count", "Max", "Min", "Avg", "Sum", "Single"}

        Private Function ParsePrimary() As CriteriaOperator
            SkipSpaces()
            If _pos >= _text.Length Then Fail("operand expected")
            Dim c = _text(_pos)
            If c = "("c Then
                _pos += 1
                Dim inner = ParseOr()
                Expect(")")
                Return inner
            End If
            If c = "'"c Then Return ParseString()
            If c = "#"c Then
                Dim close = _text.IndexOf("#"c, _pos + 1)
                If close < 0 Then Fail("# expected")
                Dim s = _text.Substring(_pos + 1, close - _pos - 1)
                _pos = close + 1
                Return New OperandValue(DateTime.Parse(s, CultureInfo.InvariantCulture))
            End If
            If c = "{"c Then
                Dim close = _text.IndexOf("}"c, _pos + 1)
                If close < 0 Then Fail("} expected")
                Dim s = _text.Substring(_pos + 1, close - _pos - 1)
                _pos = close + 1
                Return New OperandValue(New Guid(s))
            End If
            If c = "?"c Then
                _pos += 1
                Dim value As Object = Nothing
                If _parameterIndex < _parameters.Length Then value = _parameters(_parameterIndex)
                _parameterIndex += 1
                Return New OperandValue(value)
            End If
            If Char.IsDigit(c) OrElse (c = "."c AndAlso _pos + 1 < _text.Length AndAlso Char.IsDigit(_text(_pos + 1))) Then Return ParseNumber()
            If c = "["c Then
                _pos += 1
                Dim close = FindClosingBracket(_pos)
                Dim name = _text.Substring(_pos, close - _pos).Trim()
                _pos = close + 1
                Return ParsePathTail(name)
            End If
            If c = "^"c OrElse Char.IsLetter(c) OrElse c = "_"c Then
                Dim name = ReadPath()
                If Peek("(") Then Return If(name.Contains("."), ParsePathTail(name), ParseFunction(name))
                Select Case name.ToLowerInvariant()
                    Case "true" : Return New OperandValue(True)
                    Case "false" : Return New OperandValue(False)
                    Case "null" : Return New OperandValue(Nothing)
                End Select
                Return ParsePathTail(name)
            End If
            Fail("unexpected '" & c & "'")
            Return Nothing
        End Function

        ''' <summary>A path may end in .Aggregate(...): CarpetDetails.Sum(Value) is [CarpetDetails][].Sum([Value]).</summary>
        Private Function ParsePathTail(name As String) As CriteriaOperator
            Dim dot = name.LastIndexOf("."c)
            If dot > 0 AndAlso Peek("(") Then
                Dim last = name.Substring(dot + 1)
                Dim agg As Aggregate
                If AggregateNames.Contains(last, StringComparer.OrdinalIgnoreCase) AndAlso [Enum].TryParse(last, True, agg) Then
                    Expect("(")
                    Dim expression As CriteriaOperator = Nothing
                    If Not Accept(")") Then
                        expression = ParseOr()
                        Expect(")")
                    End If
                    Return New AggregateOperand(New OperandProperty(name.Substring(0, dot)), expression, agg, Nothing)
                End If
            End If
            ' [Coll].Count() written after a bracketed name
            If Peek(".") Then
                Dim save = _pos
                Accept(".")
                SkipSpaces()
                Dim start = _pos
                While _pos < _text.Length AndAlso Char.IsLetter(_text(_pos))
                    _pos += 1
                End While
                Dim word = _text.Substring(start, _pos - start)
                Dim agg As Aggregate
                If AggregateNames.Contains(word, StringComparer.OrdinalIgnoreCase) AndAlso Peek("(") AndAlso [Enum].TryParse(word, True, agg) Then
                    Expect("(")
                    Dim expression As CriteriaOperator = Nothing
                    If Not Accept(")") Then
                        expression = ParseOr()
                        Expect(")")
                    End If
                    Return New AggregateOperand(New OperandProperty(name), expression, agg, Nothing)
                End If
                _pos = save
            End If
            Return New OperandProperty(name)
        End Function

        Private Function FindClosingBracket(start As Integer) As Integer
            Dim depth = 0
            For i = start To _text.Length - 1
                Select Case _text(i)
                    Case "["c : depth += 1
                    Case "]"c
                        If depth = 0 Then Return i
                        depth -= 1
                End Select
            Next
            Fail("] expected")
            Return -1
        End Function

        Private Function ReadPath() As String
            Dim sb As New StringBuilder()
            Do
                SkipSpaces()
                If _pos < _text.Length AndAlso _text(_pos) = "^"c Then
                    sb.Append("^")
                    _pos += 1
                Else
                    Dim start = _pos
                    While _pos < _text.Length AndAlso (Char.IsLetterOrDigit(_text(_pos)) OrElse _text(_pos) = "_"c OrElse _text(_pos) = "!"c AndAlso False)
                        _pos += 1
                    End While
                    If start = _pos Then Fail("name expected")
                    sb.Append(_text, start, _pos - start)
                End If
                ' continue a dotted path unless the next part is an aggregate call
                If _pos < _text.Length AndAlso _text(_pos) = "."c AndAlso _pos + 1 < _text.Length AndAlso (Char.IsLetter(_text(_pos + 1)) OrElse _text(_pos + 1) = "_"c) Then
                    sb.Append(".")
                    _pos += 1
                Else
                    Exit Do
                End If
            Loop
            Return sb.ToString()
        End Function

        Private Function ParseString() As CriteriaOperator
            _pos += 1
            Dim sb As New StringBuilder()
            Do
                If _pos >= _text.Length Then Fail("' expected")
                Dim ch = _text(_pos)
                If ch = "'"c Then
                    If _pos + 1 < _text.Length AndAlso _text(_pos + 1) = "'"c Then
                        sb.Append("'"c)
                        _pos += 2
                        Continue Do
                    End If
                    _pos += 1
                    Exit Do
                End If
                sb.Append(ch)
                _pos += 1
            Loop
            If _pos < _text.Length AndAlso _text(_pos) = "c"c AndAlso sb.Length = 1 AndAlso (_pos + 1 >= _text.Length OrElse Not Char.IsLetterOrDigit(_text(_pos + 1))) Then
                _pos += 1
                Return New OperandValue(sb(0))
            End If
            Return New OperandValue(sb.ToString())
        End Function

        Private Function ParseNumber() As CriteriaOperator
            Dim start = _pos
            While _pos < _text.Length AndAlso Char.IsDigit(_text(_pos))
                _pos += 1
            End While
            Dim isReal = False
            If _pos + 1 < _text.Length AndAlso _text(_pos) = "."c AndAlso Char.IsDigit(_text(_pos + 1)) Then
                isReal = True
                _pos += 1
                While _pos < _text.Length AndAlso Char.IsDigit(_text(_pos))
                    _pos += 1
                End While
            End If
            If _pos < _text.Length AndAlso (_text(_pos) = "e"c OrElse _text(_pos) = "E"c) AndAlso _pos + 1 < _text.Length AndAlso (Char.IsDigit(_text(_pos + 1)) OrElse _text(_pos + 1) = "-"c OrElse _text(_pos + 1) = "+"c) Then
                isReal = True
                _pos += 2
                While _pos < _text.Length AndAlso Char.IsDigit(_text(_pos))
                    _pos += 1
                End While
            End If
            Dim s = _text.Substring(start, _pos - start)
            Dim suffix = If(_pos < _text.Length, Char.ToLowerInvariant(_text(_pos)), ControlChars.NullChar)
            Dim inv = CultureInfo.InvariantCulture
            Select Case suffix
                Case "m"c : _pos += 1 : Return New OperandValue(Decimal.Parse(s, NumberStyles.Float, inv))
                Case "f"c : _pos += 1 : Return New OperandValue(Single.Parse(s, NumberStyles.Float, inv))
                Case "l"c : _pos += 1 : Return New OperandValue(Long.Parse(s, inv))
                Case "d"c : _pos += 1 : Return New OperandValue(Double.Parse(s, NumberStyles.Float, inv))
            End Select
            If isReal Then Return New OperandValue(Double.Parse(s, NumberStyles.Float, inv))
            Dim i As Integer
            If Integer.TryParse(s, NumberStyles.Integer, inv, i) Then Return New OperandValue(i)
            Return New OperandValue(Long.Parse(s, inv))
        End Function

        Private Function ParseFunction(name As String) As CriteriaOperator
            Expect("(")
            Dim args As New List(Of CriteriaOperator)
            If Not Accept(")") Then
                Do
                    args.Add(ParseOr())
                Loop While Accept(",")
                Expect(")")
            End If
            Dim type As FunctionOperatorType
            If [Enum].TryParse(name, True, type) AndAlso type <> FunctionOperatorType.Custom AndAlso type <> FunctionOperatorType.None Then
                Return New FunctionOperator(type, args)
            End If
            Select Case name.ToLowerInvariant()
                Case "isnull"
                    Return New FunctionOperator(FunctionOperatorType.IsNull, args)
                Case "len", "length"
                    Return New FunctionOperator(FunctionOperatorType.Len, args)
            End Select
            Return New FunctionOperator(name, args.ToArray())
        End Function
    End Class

    ''' <summary>Turns the simple lambdas the code passes to FromLambda into criteria.</summary>
    Friend NotInheritable Class LambdaCriteriaConverter
        Public Shared Function Convert(e As System.Linq.Expressions.Expression) As CriteriaOperator
            Select Case e.NodeType
                Case System.Linq.Expressions.ExpressionType.AndAlso, System.Linq.Expressions.ExpressionType.And
                    Dim b = DirectCast(e, System.Linq.Expressions.BinaryExpression)
                    If b.Type Is GetType(Boolean) Then Return GroupOperator.Combine(GroupOperatorType.And, Convert(b.Left), Convert(b.Right))
                Case System.Linq.Expressions.ExpressionType.OrElse, System.Linq.Expressions.ExpressionType.Or
                    Dim b = DirectCast(e, System.Linq.Expressions.BinaryExpression)
                    If b.Type Is GetType(Boolean) Then Return GroupOperator.Combine(GroupOperatorType.Or, Convert(b.Left), Convert(b.Right))
                Case System.Linq.Expressions.ExpressionType.Not
                    Return New UnaryOperator(UnaryOperatorType.Not, Convert(DirectCast(e, System.Linq.Expressions.UnaryExpression).Operand))
                Case System.Linq.Expressions.ExpressionType.Convert, System.Linq.Expressions.ExpressionType.ConvertChecked, System.Linq.Expressions.ExpressionType.Quote
                    Return Convert(DirectCast(e, System.Linq.Expressions.UnaryExpression).Operand)
                Case System.Linq.Expressions.ExpressionType.Constant
                    Return New OperandValue(DirectCast(e, System.Linq.Expressions.ConstantExpression).Value)
                Case System.Linq.Expressions.ExpressionType.MemberAccess
                    Dim path = MemberPath(e)
                    If path IsNot Nothing Then Return New OperandProperty(path)
                    Return New OperandValue(System.Linq.Expressions.Expression.Lambda(e).Compile().DynamicInvoke())
            End Select
            Dim bin = TryCast(e, System.Linq.Expressions.BinaryExpression)
            If bin IsNot Nothing Then
                Dim map As New Dictionary(Of System.Linq.Expressions.ExpressionType, BinaryOperatorType) From {
                    {System.Linq.Expressions.ExpressionType.Equal, BinaryOperatorType.Equal},
                    {System.Linq.Expressions.ExpressionType.NotEqual, BinaryOperatorType.NotEqual},
                    {System.Linq.Expressions.ExpressionType.GreaterThan, BinaryOperatorType.Greater},
                    {System.Linq.Expressions.ExpressionType.GreaterThanOrEqual, BinaryOperatorType.GreaterOrEqual},
                    {System.Linq.Expressions.ExpressionType.LessThan, BinaryOperatorType.Less},
                    {System.Linq.Expressions.ExpressionType.LessThanOrEqual, BinaryOperatorType.LessOrEqual},
                    {System.Linq.Expressions.ExpressionType.Add, BinaryOperatorType.Plus},
                    {System.Linq.Expressions.ExpressionType.Subtract, BinaryOperatorType.Minus},
                    {System.Linq.Expressions.ExpressionType.Multiply, BinaryOperatorType.Multiply},
                    {System.Linq.Expressions.ExpressionType.Divide, BinaryOperatorType.Divide},
                    {System.Linq.Expressions.ExpressionType.Modulo, BinaryOperatorType.Modulo}}
                If map.ContainsKey(bin.NodeType) Then
                    ' VB compares strings through CompareString(a, b, textCompare) = 0
                    Dim compare = TryCast(bin.Left, System.Linq.Expressions.MethodCallExpression)
                    If compare IsNot Nothing AndAlso compare.Method.Name = "CompareString" Then
                        Return New BinaryOperator(Convert(compare.Arguments(0)), Convert(compare.Arguments(1)), map(bin.NodeType))
                    End If
                    Return New BinaryOperator(Convert(bin.Left), Convert(bin.Right), map(bin.NodeType))
                End If
            End If
            Return New OperandValue(System.Linq.Expressions.Expression.Lambda(e).Compile().DynamicInvoke())
        End Function

        Private Shared Function MemberPath(e As System.Linq.Expressions.Expression) As String
            Dim parts As New List(Of String)
            Do
                Dim m = TryCast(e, System.Linq.Expressions.MemberExpression)
                If m Is Nothing Then Exit Do
                parts.Insert(0, m.Member.Name)
                e = m.Expression
            Loop
            If e IsNot Nothing AndAlso e.NodeType = System.Linq.Expressions.ExpressionType.Parameter Then Return String.Join(".", parts)
            Return Nothing
        End Function
    End Class

End Namespace
