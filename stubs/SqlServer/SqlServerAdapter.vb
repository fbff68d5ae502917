' Stand-in for Microsoft SQL Server: MeldaDex's T-SQL runs on PostgreSQL 15 through Npgsql.
' Rewrite() turns the few T-SQL forms that src/*.vb really sends into PostgreSQL SQL. String
' literals are cut out first and are never changed; no general T-SQL parser is attempted.
' T-SQL built-ins that stay as calls (getdate, isnull, year, text + text) are defined by
' tsql.sql beside this file. Stored procedures become PostgreSQL functions of the same name.
Option Strict On
Option Explicit On

Imports System.Collections.Generic
Imports System.Data
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Text
Imports Npgsql
Imports NpgsqlTypes

Namespace SqlServerStandIn

    Public NotInheritable Class SqlServerAdapter

        Private Sub New()
        End Sub

        Private Enum Kind
            Space    ' white space, kept as written
            Word     ' identifier or keyword, [brackets] already removed
            Number
            Literal  ' '...' string literal, kept as written (an N prefix is dropped)
            Symbol
            Group    ' ( ... ) with its content in Children
        End Enum

        Private NotInheritable Class Node
            Public Kind As Kind
            Public Text As String = ""
            Public Children As List(Of Node)
            Public Closed As Boolean   ' a Group whose ")" was present

            Public Sub New(ByVal kind As Kind, ByVal text As String)
                Me.Kind = kind
                Me.Text = text
            End Sub

            Public Function IsWord(ByVal word As String) As Boolean
                Return Kind = Kind.Word AndAlso String.Equals(Text, word, StringComparison.OrdinalIgnoreCase)
            End Function

            Public Function IsSymbol(ByVal symbol As String) As Boolean
                Return Kind = Kind.Symbol AndAlso Text = symbol
            End Function
        End Class

        ''' <summary>Rewrites T-SQL as sent by src into SQL that PostgreSQL 15 accepts.</summary>
        Public Shared Function Rewrite(ByVal sql As String) As String
            If sql Is Nothing Then Return Nothing
            ' A trailing vbTab, blank or ";" (lorlaVia_TraLog*) would get in the way of LIMIT.
            Dim text As String = sql.TrimEnd()
            While text.EndsWith(";", StringComparison.Ordinal)
                text = text.Substring(0, text.Length - 1).TrimEnd()
            End While
            Dim pos As Integer = 0
            Dim tree As List(Of Node) = BuildTree(Tokenize(text), pos, False, False)
            Dim sb As New StringBuilder()
            Emit(RewriteList(tree), sb)
            Return sb.ToString()
        End Function

        ''' <summary>A command for the rewritten text of one T-SQL statement, its @name parameters given.</summary>
        Public Shared Function CreateCommand(ByVal conn As NpgsqlConnection, ByVal sql As String, ByVal ParamArray params As SqlParameter()) As NpgsqlCommand
            Dim cmd As New NpgsqlCommand(Rewrite(sql), conn)
            For Each p As SqlParameter In params
                cmd.Parameters.Add(ToNpgsqlParameter(p.ParameterName.TrimStart("@"c), p))
            Next
            Return cmd
        End Function

        ''' <summary>
        ''' Calls the PostgreSQL function that stands in for a stored procedure, in named notation:
        ''' SELECT * FROM procname(p1 => @p1, ...), each name being the SqlParameter's without "@".
        ''' </summary>
        Public Shared Function CreateProcedureCommand(ByVal conn As NpgsqlConnection, ByVal procName As String,
                                                      ByVal params As SqlParameter()) As NpgsqlCommand
            Dim cmd As New NpgsqlCommand() With {.Connection = conn}
            Dim args As New List(Of String)()
            If params IsNot Nothing Then
                For Each p As SqlParameter In params
                    If p Is Nothing Then Continue For
                    If p.Direction <> ParameterDirection.Input Then
                        Throw New NotSupportedException("SQL Server stand-in: only input parameters are supported (" & p.ParameterName & ").")
                    End If
                    Dim name As String = p.ParameterName.TrimStart("@"c).ToLowerInvariant()
                    args.Add(name & " => @" & name)
                    cmd.Parameters.Add(ToNpgsqlParameter(name, p))
                Next
            End If
            cmd.CommandText = "SELECT * FROM " & Rewrite(procName) & "(" & String.Join(", ", args) & ")"
            Return cmd
        End Function

        ' SqlDbType (given, or inferred by SqlParameter from the value) -> PostgreSQL type.
        ' bit is smallint throughout, as in the schema. Strings are sent untyped ("unknown"), so
        ' PostgreSQL reads them as whatever the function declares (a combo's SelectedValue may
        ' be the text "1" for an integer parameter).
        Private Shared Function ToNpgsqlParameter(ByVal name As String, ByVal p As SqlParameter) As NpgsqlParameter
            Dim value As Object = p.Value
            Dim result As New NpgsqlParameter() With {.ParameterName = name}
            If value Is Nothing OrElse TypeOf value Is DBNull Then
                result.Value = DBNull.Value
            End If
            Dim inv As CultureInfo = CultureInfo.InvariantCulture
            Select Case p.SqlDbType
                Case SqlDbType.Int
                    result.NpgsqlDbType = NpgsqlDbType.Integer
                    If result.Value Is Nothing Then result.Value = Convert.ToInt32(value, inv)
                Case SqlDbType.BigInt
                    result.NpgsqlDbType = NpgsqlDbType.Bigint
                    If result.Value Is Nothing Then result.Value = Convert.ToInt64(value, inv)
                Case SqlDbType.SmallInt, SqlDbType.TinyInt, SqlDbType.Bit
                    result.NpgsqlDbType = NpgsqlDbType.Smallint
                    If result.Value Is Nothing Then result.Value = Convert.ToInt16(value, inv)
                Case SqlDbType.NVarChar, SqlDbType.VarChar, SqlDbType.NChar, SqlDbType.Char, SqlDbType.NText, SqlDbType.Text
                    result.NpgsqlDbType = NpgsqlDbType.Unknown
                    If result.Value Is Nothing Then result.Value = Convert.ToString(value, inv)
                Case SqlDbType.DateTime, SqlDbType.DateTime2, SqlDbType.SmallDateTime, SqlDbType.Date
                    result.NpgsqlDbType = NpgsqlDbType.Timestamp
                    If result.Value Is Nothing Then result.Value = Convert.ToDateTime(value, inv)
                Case SqlDbType.Decimal, SqlDbType.Money, SqlDbType.SmallMoney
                    result.NpgsqlDbType = NpgsqlDbType.Numeric
                    If result.Value Is Nothing Then result.Value = Convert.ToDecimal(value, inv)
                Case SqlDbType.Float
                    result.NpgsqlDbType = NpgsqlDbType.Double
                    If result.Value Is Nothing Then result.Value = Convert.ToDouble(value, inv)
                Case SqlDbType.Real
                    result.NpgsqlDbType = NpgsqlDbType.Real
                    If result.Value Is Nothing Then result.Value = Convert.ToSingle(value, inv)
                Case SqlDbType.UniqueIdentifier
                    result.NpgsqlDbType = NpgsqlDbType.Uuid
                    If result.Value Is Nothing Then result.Value = value
                Case SqlDbType.VarBinary, SqlDbType.Binary, SqlDbType.Image
                    result.NpgsqlDbType = NpgsqlDbType.Bytea
                    If result.Value Is Nothing Then result.Value = value
                Case Else
                    If result.Value Is Nothing Then result.Value = value ' Npgsql infers the type
            End Select
            Return result
        End Function

        ' ---- tokens -------------------------------------------------------------------------

        Private Shared Function IsWordChar(ByVal c As Char) As Boolean
            Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c OrElse c = "$"c
        End Function

        Private Shared Function Tokenize(ByVal s As String) As List(Of Node)
            Dim tokens As New List(Of Node)()
            Dim i As Integer = 0
            While i < s.Length
                Dim c As Char = s(i)
                Dim start As Integer = i
                If Char.IsWhiteSpace(c) Then
                    While i < s.Length AndAlso Char.IsWhiteSpace(s(i))
                        i += 1
                    End While
                    tokens.Add(New Node(Kind.Space, s.Substring(start, i - start)))
                ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < s.Length AndAlso s(i + 1) = "'"c) Then
                    If c <> "'"c Then i += 1 : start = i ' N'...' is an ordinary literal in PostgreSQL
                    i += 1
                    While i < s.Length
                        If s(i) = "'"c Then
                            If i + 1 < s.Length AndAlso s(i + 1) = "'"c Then
                                i += 2
                                Continue While
                            End If
                            i += 1
                            Exit While
                        End If
                        i += 1
                    End While
                    tokens.Add(New Node(Kind.Literal, s.Substring(start, i - start)))
                ElseIf c = "["c Then
                    Dim close As Integer = s.IndexOf("]"c, i)
                    If close < 0 Then close = s.Length - 1
                    tokens.Add(New Node(Kind.Word, s.Substring(i + 1, close - i - 1)))
                    i = close + 1
                ElseIf Char.IsDigit(c) Then
                    While i < s.Length AndAlso (Char.IsDigit(s(i)) OrElse s(i) = "."c)
                        i += 1
                    End While
                    tokens.Add(New Node(Kind.Number, s.Substring(start, i - start)))
                ElseIf IsWordChar(c) Then
                    While i < s.Length AndAlso IsWordChar(s(i))
                        i += 1
                    End While
                    tokens.Add(New Node(Kind.Word, s.Substring(start, i - start)))
                Else
                    tokens.Add(New Node(Kind.Symbol, c.ToString()))
                    i += 1
                End If
            End While
            Return tokens
        End Function

        ' Nests the tokens between "(" and ")" into Group nodes; a stray ")" stays a Symbol.
        ' closed tells the caller whether this nested list ended with its ")".
        Private Shared Function BuildTree(ByVal tokens As List(Of Node), ByRef pos As Integer,
                                          ByVal nested As Boolean, ByRef closed As Boolean) As List(Of Node)
            Dim list As New List(Of Node)()
            closed = False
            While pos < tokens.Count
                Dim t As Node = tokens(pos)
                pos += 1
                If t.IsSymbol("(") Then
                    Dim g As New Node(Kind.Group, "")
                    g.Children = BuildTree(tokens, pos, True, g.Closed)
                    list.Add(g)
                ElseIf t.IsSymbol(")") AndAlso nested Then
                    closed = True
                    Return list
                Else
                    list.Add(t)
                End If
            End While
            Return list
        End Function

        Private Shared Sub Emit(ByVal list As List(Of Node), ByVal sb As StringBuilder)
            For i As Integer = 0 To list.Count - 1
                Dim n As Node = list(i)
                ' PostgreSQL 15 rejects "1Order" (lorlaVia_Test: "... 1=1" & "Order by ...").
                If i > 0 AndAlso n.Kind = Kind.Word AndAlso list(i - 1).Kind = Kind.Number Then sb.Append(" "c)
                If n.Kind = Kind.Group Then
                    sb.Append("("c)
                    Emit(n.Children, sb)
                    If n.Closed Then sb.Append(")"c)
                Else
                    sb.Append(n.Text)
                End If
            Next
        End Sub

        ' ---- rewrites -----------------------------------------------------------------------

        ' Index of the next node after i that is not white space, or -1.
        Private Shared Function NextIndex(ByVal list As List(Of Node), ByVal i As Integer) As Integer
            For j As Integer = i + 1 To list.Count - 1
                If list(j).Kind <> Kind.Space Then Return j
            Next
            Return -1
        End Function

        Private Shared Function PrevIndex(ByVal list As List(Of Node), ByVal i As Integer) As Integer
            For j As Integer = i - 1 To 0 Step -1
                If list(j).Kind <> Kind.Space Then Return j
            Next
            Return -1
        End Function

        Private Shared Function RewriteList(ByVal list As List(Of Node)) As List(Of Node)
            For Each n As Node In list
                If n.Kind = Kind.Group Then n.Children = RewriteList(n.Children)
            Next
            Dim result As New List(Of Node)()
            Dim limit As String = Nothing
            Dim i As Integer = 0
            While i < list.Count
                Dim n As Node = list(i)
                Dim nx As Integer = NextIndex(list, i)
                Dim nextNode As Node = If(nx >= 0, list(nx), Nothing)

                ' ESS_Category.dbo.dmTinh, dbo.PLAN_..., DBO.getName(...) -> bare name.
                If n.Kind = Kind.Word AndAlso i + 3 < list.Count AndAlso list(i + 1).IsSymbol(".") _
                        AndAlso list(i + 2).IsWord("dbo") AndAlso list(i + 3).IsSymbol(".") Then
                    i += 4
                    Continue While
                End If
                If n.IsWord("dbo") AndAlso i + 1 < list.Count AndAlso list(i + 1).IsSymbol(".") Then
                    i += 2
                    Continue While
                End If

                ' SELECT [DISTINCT] TOP n ... -> SELECT [DISTINCT] ... LIMIT n (at this nesting level).
                If n.IsWord("TOP") AndAlso nextNode IsNot Nothing Then
                    Dim pv As Integer = PrevIndex(list, i)
                    Dim count As Node = nextNode
                    If count.Kind = Kind.Group AndAlso count.Children.Count = 1 Then count = count.Children(0)
                    If pv >= 0 AndAlso (list(pv).IsWord("SELECT") OrElse list(pv).IsWord("DISTINCT")) _
                            AndAlso count.Kind = Kind.Number Then
                        limit = count.Text
                        i = nx + 1
                        If i < list.Count AndAlso list(i).Kind = Kind.Space Then i += 1
                        Continue While
                    End If
                End If

                ' INSERT t (...) -> INSERT INTO t (...); DELETE t WHERE -> DELETE FROM t WHERE.
                If (n.IsWord("INSERT") AndAlso nextNode IsNot Nothing AndAlso nextNode.Kind = Kind.Word AndAlso Not nextNode.IsWord("INTO")) _
                        OrElse (n.IsWord("DELETE") AndAlso nextNode IsNot Nothing AndAlso nextNode.Kind = Kind.Word AndAlso Not nextNode.IsWord("FROM")) Then
                    result.Add(n)
                    result.Add(New Node(Kind.Space, " "))
                    result.Add(New Node(Kind.Word, If(n.IsWord("INSERT"), "INTO", "FROM")))
                    i += 1
                    Continue While
                End If

                ' The database's collation is case-insensitive, so LIKE compares as ILIKE.
                If n.IsWord("LIKE") Then
                    result.Add(New Node(Kind.Word, "ILIKE"))
                    i += 1
                    Continue While
                End If

                If (n.IsWord("CONVERT") OrElse n.IsWord("CAST")) AndAlso nextNode IsNot Nothing AndAlso nextNode.Kind = Kind.Group Then
                    result.Add(If(n.IsWord("CONVERT"), RewriteConvert(nextNode), RewriteCast(nextNode)))
                    i = nx + 1
                    Continue While
                End If

                result.Add(n)
                i += 1
            End While
            If limit IsNot Nothing Then
                result.Add(New Node(Kind.Space, " "))
                result.Add(New Node(Kind.Word, "LIMIT " & limit))
            End If
            Return result
        End Function

        ' CONVERT(type, expr) -> CAST(expr AS pgtype); CONVERT(Date, expr, 103) -> to_date(expr, 'DD/MM/YYYY').
        Private Shared Function RewriteConvert(ByVal args As Node) As Node
            Dim parts As New List(Of List(Of Node))()
            parts.Add(New List(Of Node)())
            For Each n As Node In args.Children
                If n.IsSymbol(",") Then
                    parts.Add(New List(Of Node)())
                Else
                    parts(parts.Count - 1).Add(n)
                End If
            Next
            If parts.Count < 2 OrElse parts.Count > 3 Then Throw New NotSupportedException("SQL Server stand-in: CONVERT needs 2 or 3 arguments.")
            Dim pgType As String = MapType(parts(0))
            If parts.Count = 3 Then
                Dim style As String = Concat(parts(2)).Trim()
                If style = "103" AndAlso pgType = "date" Then
                    Return MakeCall("to_date", parts(1), ", 'DD/MM/YYYY'")
                End If
                Throw New NotSupportedException("SQL Server stand-in: CONVERT(" & Concat(parts(0)).Trim() & ", ..., " & style & ") is not handled.")
            End If
            Return MakeCall("CAST", parts(1), " AS " & pgType)
        End Function

        ' CAST(expr AS Nvarchar) -> CAST(expr AS text): only the type after the last AS changes.
        Private Shared Function RewriteCast(ByVal args As Node) As Node
            Dim asAt As Integer = -1
            For j As Integer = 0 To args.Children.Count - 1
                If args.Children(j).IsWord("AS") Then asAt = j
            Next
            If asAt < 0 Then Return MakeCall("CAST", args.Children, "")
            Dim typeNodes As List(Of Node) = args.Children.GetRange(asAt + 1, args.Children.Count - asAt - 1)
            Return MakeCall("CAST", args.Children.GetRange(0, asAt), " AS " & MapType(typeNodes))
        End Function

        ' name(inner + tail) as a single Word node holding finished text.
        Private Shared Function MakeCall(ByVal name As String, ByVal inner As List(Of Node), ByVal tail As String) As Node
            Dim sb As New StringBuilder(name)
            sb.Append("("c).Append(Concat(inner).Trim()).Append(tail).Append(")"c)
            Return New Node(Kind.Word, sb.ToString())
        End Function

        Private Shared Function Concat(ByVal nodes As List(Of Node)) As String
            Dim sb As New StringBuilder()
            Emit(nodes, sb)
            Return sb.ToString()
        End Function

        ' The T-SQL type names that src's CONVERT and CAST use; others are passed through as written.
        Private Shared Function MapType(ByVal typeNodes As List(Of Node)) As String
            Dim written As String = Concat(typeNodes).Trim()
            Dim paren As Integer = written.IndexOf("("c)
            Select Case If(paren >= 0, written.Substring(0, paren), written).Trim().ToLowerInvariant()
                Case "nvarchar", "varchar" : Return "text"
                Case "int" : Return "integer"
                Case "bit" : Return "smallint"   ' bit columns are smallint in the stand-in schema
                Case "date" : Return "date"
                Case Else : Return written
            End Select
        End Function

    End Class

End Namespace
