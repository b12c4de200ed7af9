' Stand-in for the host's project and data-source layer (TORTERIO.XMLStructure). The host's data
' source talks to SQL Server; this one hands the plug-in's SQL Server dialect to PostgreSQL through
' Npgsql after a small dialect step, so that the database server does the real work.
Imports System.Text.RegularExpressions
Imports Npgsql

Namespace TORTERIO.XMLStructure

    ''' <summary>The host's open project: holds the data sources by name.</summary>
    Public Class XMLProject
        Public Shared Property ActiveProject As XMLProject
        Public ReadOnly Property DataSources As New Dictionary(Of String, TORTERIODataSource)(StringComparer.OrdinalIgnoreCase)

        Public Function GetDataSource(name As String) As TORTERIODataSource
            Return DataSources(name)
        End Function
    End Class

    Public Class TORTERIODataSource
        Private ReadOnly m_ConnectionString As String
        Private m_Connection As NpgsqlConnection

        ''' <summary>The setting GARLAREN_DB, else the local PostgreSQL socket.</summary>
        Public Shared Function DefaultConnectionString() As String
            Dim s As String = Environment.GetEnvironmentVariable("GARLAREN_DB")
            If String.IsNullOrEmpty(s) Then s = "Host=/var/run/postgresql;Database=garlaren;Username=root"
            Return s
        End Function

        Public Sub New(connectionString As String)
            m_ConnectionString = connectionString
        End Sub

        ''' <summary>The open connection, for callers that build their own commands.</summary>
        Public ReadOnly Property Connection As NpgsqlConnection
            Get
                If m_Connection Is Nothing Then
                    m_Connection = New NpgsqlConnection(m_ConnectionString)
                    m_Connection.Open()
                End If
                Return m_Connection
            End Get
        End Property

        ''' <summary>Runs the query on a connection of its own (pooled), so worker threads may call it.</summary>
        Public Function RunQuery(sql As String) As DataTable
            Dim dt As New DataTable
            Using con As New NpgsqlConnection(m_ConnectionString)
                con.Open()
                Using da As New NpgsqlDataAdapter(Rewrite(sql), con)
                    da.Fill(dt)
                End Using
            End Using
            Return dt
        End Function

        ''' <summary>The stand-in's own parameterised SQL: values bind to @p0, @p1, ...</summary>
        Friend Function Query(sql As String, ParamArray values() As Object) As DataTable
            Dim dt As New DataTable
            Using con As New NpgsqlConnection(m_ConnectionString)
                con.Open()
                Using cmd As New NpgsqlCommand(sql, con)
                    For i As Integer = 0 To values.Length - 1
                        cmd.Parameters.AddWithValue("p" & i, values(i))
                    Next
                    Using da As New NpgsqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                End Using
            End Using
            Return dt
        End Function

        Public Function GetFirstRow(sql As String) As DataRow
            Dim dt As DataTable = RunQuery(sql)
            If dt.Rows.Count = 0 Then Return Nothing
            Return dt.Rows(0)
        End Function

        ''' <summary>
        ''' The dialect step: TOP n, FOR XML PATH('') and CONVERT, and nothing else.
        ''' </summary>
        Public Shared Function Rewrite(sql As String) As String
            If String.IsNullOrEmpty(sql) Then Return sql
            Dim s As String = RewriteConvert(sql)
            s = RewriteForXmlPath(s)
            s = RewriteTop(s)
            Return s
        End Function

        ' Character classes of a SQL text: code, inside a string literal or quoted name, inside a comment.
        Private Const CH_CODE As Byte = 0
        Private Const CH_QUOTED As Byte = 1
        Private Const CH_COMMENT As Byte = 2

        ''' <summary>For each character: code, quoted ('...', "...", [...]) or comment (--, /* */).</summary>
        Private Shared Function ClassifyChars(sql As String) As Byte()
            Dim kind(sql.Length - 1) As Byte
            Dim i As Integer = 0
            While i < sql.Length
                Dim c As Char = sql(i)
                If c = "'"c OrElse c = """"c OrElse c = "["c Then
                    Dim closeChar As Char = If(c = "["c, "]"c, c)
                    kind(i) = CH_QUOTED
                    i += 1
                    While i < sql.Length
                        kind(i) = CH_QUOTED
                        If sql(i) = closeChar Then
                            ' A doubled closing character stays inside the literal ('it''s').
                            If i + 1 < sql.Length AndAlso sql(i + 1) = closeChar Then
                                kind(i + 1) = CH_QUOTED
                                i += 2
                                Continue While
                            End If
                            i += 1
                            Exit While
                        End If
                        i += 1
                    End While
                ElseIf c = "-"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "-"c Then
                    While i < sql.Length AndAlso sql(i) <> ControlChars.Lf AndAlso sql(i) <> ControlChars.Cr
                        kind(i) = CH_COMMENT
                        i += 1
                    End While
                ElseIf c = "/"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "*"c Then
                    Dim endIdx As Integer = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                    Dim stopIdx As Integer = If(endIdx < 0, sql.Length, endIdx + 2)
                    While i < stopIdx
                        kind(i) = CH_COMMENT
                        i += 1
                    End While
                Else
                    kind(i) = CH_CODE
                    i += 1
                End If
            End While
            Return kind
        End Function

        Private Shared Function IsWordChar(c As Char) As Boolean
            Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c OrElse c = "$"c
        End Function

        ''' <summary>Whether the keyword stands at pos as a whole word in code.</summary>
        Private Shared Function IsKeywordAt(sql As String, kind As Byte(), pos As Integer, word As String) As Boolean
            Dim endPos As Integer = pos + word.Length
            Return endPos <= sql.Length AndAlso kind(pos) = CH_CODE AndAlso
                   String.Compare(sql, pos, word, 0, word.Length, StringComparison.OrdinalIgnoreCase) = 0 AndAlso
                   (pos = 0 OrElse Not IsWordChar(sql(pos - 1))) AndAlso
                   (endPos >= sql.Length OrElse Not IsWordChar(sql(endPos)))
        End Function

        ''' <summary>Positions where the keyword stands as a whole word in code.</summary>
        Private Shared Function FindKeywords(sql As String, kind As Byte(), word As String) As List(Of Integer)
            Dim result As New List(Of Integer)
            Dim pos As Integer = sql.IndexOf(word, 0, StringComparison.OrdinalIgnoreCase)
            While pos >= 0
                If IsKeywordAt(sql, kind, pos, word) Then result.Add(pos)
                pos = sql.IndexOf(word, pos + 1, StringComparison.OrdinalIgnoreCase)
            End While
            Return result
        End Function

        Private Shared Function SkipBlanks(sql As String, kind As Byte(), pos As Integer) As Integer
            While pos < sql.Length AndAlso (kind(pos) = CH_COMMENT OrElse (kind(pos) = CH_CODE AndAlso Char.IsWhiteSpace(sql(pos))))
                pos += 1
            End While
            Return pos
        End Function

        ''' <summary>The index of the parenthesis that closes the one at openIdx, or -1.</summary>
        Private Shared Function FindClosingParen(sql As String, kind As Byte(), openIdx As Integer) As Integer
            Dim depth As Integer = 0
            For i As Integer = openIdx To sql.Length - 1
                If kind(i) <> CH_CODE Then Continue For
                If sql(i) = "("c Then
                    depth += 1
                ElseIf sql(i) = ")"c Then
                    depth -= 1
                    If depth = 0 Then Return i
                End If
            Next
            Return -1
        End Function

        ''' <summary>The arguments between the parentheses openIdx..closeIdx, split at top-level commas.</summary>
        Private Shared Function SplitArguments(sql As String, kind As Byte(), openIdx As Integer, closeIdx As Integer) As List(Of String)
            Dim args As New List(Of String)
            Dim depth As Integer = 0
            Dim start As Integer = openIdx + 1
            For i As Integer = openIdx + 1 To closeIdx - 1
                If kind(i) <> CH_CODE Then Continue For
                Select Case sql(i)
                    Case "("c : depth += 1
                    Case ")"c : depth -= 1
                    Case ","c
                        If depth = 0 Then
                            args.Add(sql.Substring(start, i - start).Trim())
                            start = i + 1
                        End If
                End Select
            Next
            args.Add(sql.Substring(start, closeIdx - start).Trim())
            Return args
        End Function

        ''' <summary>
        ''' convert(type, x) -> cast(x as type); convert(type, d, 104) -> to_char(d, 'DD.MM.YYYY').
        ''' The last occurrence is rewritten first, so a convert nested in another one is done before it.
        ''' </summary>
        Private Shared Function RewriteConvert(sql As String) As String
            Dim s As String = sql
            Dim skipFrom As Integer = Integer.MaxValue
            Do
                Dim kind As Byte() = ClassifyChars(s)
                Dim found As Boolean = False
                Dim positions As List(Of Integer) = FindKeywords(s, kind, "convert")
                For k As Integer = positions.Count - 1 To 0 Step -1
                    Dim pos As Integer = positions(k)
                    If pos >= skipFrom Then Continue For
                    Dim openIdx As Integer = SkipBlanks(s, kind, pos + "convert".Length)
                    If openIdx >= s.Length OrElse s(openIdx) <> "("c OrElse kind(openIdx) <> CH_CODE Then Continue For
                    Dim closeIdx As Integer = FindClosingParen(s, kind, openIdx)
                    If closeIdx < 0 Then Continue For
                    Dim args As List(Of String) = SplitArguments(s, kind, openIdx, closeIdx)
                    Dim replacement As String = Nothing
                    If args.Count = 2 Then
                        replacement = "cast(" & args(1) & " as " & args(0) & ")"
                    ElseIf args.Count = 3 AndAlso args(2) = "104" Then
                        replacement = "to_char(" & args(1) & ", 'DD.MM.YYYY')"
                    End If
                    If replacement Is Nothing Then
                        ' Not a form this step knows: leave it (and everything after it is done).
                        skipFrom = pos
                        Continue For
                    End If
                    s = s.Substring(0, pos) & replacement & s.Substring(closeIdx + 1)
                    skipFrom = pos
                    found = True
                    Exit For
                Next
                If Not found Then Return s
            Loop
        End Function

        Private Shared ReadOnly ForXmlPathPattern As New Regex("\bFOR\s+XML\s+PATH\s*\(\s*''\s*\)", RegexOptions.IgnoreCase)

        ''' <summary>(select X from ... FOR XML PATH('')) -> (select string_agg(X, '') from ...).</summary>
        Private Shared Function RewriteForXmlPath(sql As String) As String
            Dim s As String = sql
            Dim searchFrom As Integer = 0
            Do
                Dim kind As Byte() = ClassifyChars(s)
                Dim m As Match = ForXmlPathPattern.Match(s, searchFrom)
                While m.Success AndAlso kind(m.Index) <> CH_CODE
                    m = m.NextMatch()
                End While
                If Not m.Success Then Return s
                searchFrom = m.Index + 1

                ' The parenthesis that opens the sub-select holding FOR XML PATH('').
                Dim depth As Integer = 0
                Dim openIdx As Integer = -1
                For i As Integer = m.Index - 1 To 0 Step -1
                    If kind(i) <> CH_CODE Then Continue For
                    If s(i) = ")"c Then
                        depth += 1
                    ElseIf s(i) = "("c Then
                        If depth = 0 Then openIdx = i : Exit For
                        depth -= 1
                    End If
                Next
                If openIdx < 0 Then Continue Do
                Dim selIdx As Integer = SkipBlanks(s, kind, openIdx + 1)
                If Not IsKeywordAt(s, kind, selIdx, "select") Then Continue Do
                Dim listStart As Integer = selIdx + 6

                ' The FROM of this sub-select: the first one at its own parenthesis level.
                Dim fromIdx As Integer = -1
                depth = 0
                For i As Integer = listStart To m.Index - 1
                    If kind(i) <> CH_CODE Then Continue For
                    If s(i) = "("c Then
                        depth += 1
                    ElseIf s(i) = ")"c Then
                        depth -= 1
                    ElseIf depth = 0 AndAlso IsKeywordAt(s, kind, i, "from") Then
                        fromIdx = i
                        Exit For
                    End If
                Next
                If fromIdx < 0 Then Continue Do

                Dim selectList As String = s.Substring(listStart, fromIdx - listStart).Trim()
                Dim middle As String = s.Substring(fromIdx, m.Index - fromIdx).TrimEnd()
                s = s.Substring(0, listStart) & " string_agg(" & selectList & ", '') " & middle & s.Substring(m.Index + m.Length)
                searchFrom = 0
            Loop
        End Function

        Private Shared ReadOnly TopPattern As New Regex("\G\s*TOP\s*(?:\(\s*(\d+)\s*\)|(\d+)\b)", RegexOptions.IgnoreCase)

        ''' <summary>
        ''' select TOP n / TOP(n) ... -> select ... LIMIT n, the LIMIT placed at the end of that SELECT:
        ''' before the parenthesis that closes its sub-select, or at the end of the statement.
        ''' </summary>
        Private Shared Function RewriteTop(sql As String) As String
            Dim s As String = sql
            Do
                Dim kind As Byte() = ClassifyChars(s)
                Dim done As Boolean = True
                For Each pos As Integer In FindKeywords(s, kind, "select")
                    Dim afterSelect As Integer = pos + 6
                    Dim m As Match = TopPattern.Match(s, afterSelect)
                    If Not m.Success Then Continue For
                    Dim topPos As Integer = m.Index + (m.Value.Length - m.Value.TrimStart().Length)
                    If kind(topPos) <> CH_CODE Then Continue For
                    Dim n As String = If(m.Groups(1).Success, m.Groups(1).Value, m.Groups(2).Value)
                    Dim topEnd As Integer = m.Index + m.Length

                    ' End of this SELECT: the unmatched ')' or a ';' at its level, else the end of the text.
                    Dim depth As Integer = 0
                    Dim endIdx As Integer = s.Length
                    For i As Integer = topEnd To s.Length - 1
                        If kind(i) <> CH_CODE Then Continue For
                        If s(i) = "("c Then
                            depth += 1
                        ElseIf s(i) = ")"c Then
                            If depth = 0 Then endIdx = i : Exit For
                            depth -= 1
                        ElseIf s(i) = ";"c AndAlso depth = 0 Then
                            endIdx = i : Exit For
                        End If
                    Next
                    ' Step back over blanks and comments so that the LIMIT is not commented out.
                    Dim insertAt As Integer = endIdx
                    While insertAt > topEnd AndAlso (kind(insertAt - 1) = CH_COMMENT OrElse
                                                     (kind(insertAt - 1) = CH_CODE AndAlso Char.IsWhiteSpace(s(insertAt - 1))))
                        insertAt -= 1
                    End While

                    s = s.Substring(0, afterSelect) & " " & s.Substring(topEnd, insertAt - topEnd).TrimStart() & " LIMIT " & n & s.Substring(insertAt)
                    done = False
                    Exit For
                Next
                If done Then Return s
            Loop
        End Function
    End Class

End Namespace
