' Part of the stand-in for System.Data.OleDb (Jet 4.0): turns the Access SQL the client sends into SQLite SQL.
Namespace Global.System.Data.OleDb

    ' delete * from T -> delete from T; update T set T.c= -> set c=; & and string + -> ||; left(x,n) -> substr(x,1,n);
    ' mid -> substr; len -> length; cstr(x) -> cast(x as text); select top n ... -> select ... limit n.
    ' Text in quotes is never touched. ? parameters, LIKE with % and _, bracketed names and nested joins pass as they are.
    Friend Module AccessSql

        Private ReadOnly s_oToken As New Text.RegularExpressions.Regex(
            "'(?:[^']|'')*'?|\[[^\]]*\]?|[A-Za-z_\u0080-\uFFFF][A-Za-z0-9_\u0080-\uFFFF]*|\d+(?:\.\d+)?(?:[eE][+-]?\d+)?|\s+|<>|<=|>=|\|\||.",
            Text.RegularExpressions.RegexOptions.Singleline)
        Private ReadOnly s_sArith() As String = {"+", "-", "*", "/", "||", "&"}

        Friend Function ToSqlite(ByVal sql As String) As String
            Dim t As New Collections.Generic.List(Of String)
            For Each m As Text.RegularExpressions.Match In s_oToken.Matches(sql)
                t.Add(m.Value)
            Next
            Dim iFirst As Integer = Skip(t, -1, 1)
            If iFirst < t.Count AndAlso Eq(t(iFirst), "delete") Then
                Dim k As Integer = Skip(t, iFirst, 1)
                If k < t.Count AndAlso t(k) = "*" Then t(k) = ""
            ElseIf iFirst < t.Count AndAlso Eq(t(iFirst), "update") AndAlso Skip(t, iFirst, 1) < t.Count Then
                Dim sTable As String = t(Skip(t, iFirst, 1))
                For i As Integer = 0 To t.Count - 2
                    If Eq(t(i), sTable) AndAlso t(i + 1) = "." Then
                        t(i) = ""
                        t(i + 1) = ""
                    End If
                Next
            End If
            ' Access joins text with &, and with + when either side is text.
            For i As Integer = t.Count - 1 To 0 Step -1
                If t(i) = "&" OrElse (t(i) = "+" AndAlso TextChain(t, i)) Then t(i) = "||"
            Next
            For i As Integer = t.Count - 1 To 0 Step -1
                Dim o As Integer = Skip(t, i, 1)
                If Not IsWord(t(i)) OrElse o >= t.Count OrElse t(o) <> "(" Then Continue For
                Dim c As Integer = Pair(t, o, 1)
                Select Case t(i).ToLowerInvariant()
                    Case "left"
                        t(i) = "substr"
                        For k As Integer = o + 1 To c - 1
                            If t(k) = "(" Then k = Pair(t, k, 1)
                            If t(k) = "," Then
                                t(k) = ",1,"
                                Exit For
                            End If
                        Next
                    Case "mid"
                        t(i) = "substr"
                    Case "len"
                        t(i) = "length"
                    Case "cstr"
                        t(i) = "cast"
                        t(c) = " as text)"
                End Select
            Next
            For i As Integer = t.Count - 1 To 0 Step -1
                If Not Eq(t(i), "select") Then Continue For
                Dim k As Integer = Skip(t, i, 1)
                If k < t.Count AndAlso Eq(t(k), "distinct") Then k = Skip(t, k, 1)
                If k >= t.Count OrElse Not Eq(t(k), "top") Then Continue For
                Dim n As Integer = Skip(t, k, 1)
                Dim sLimit As String = " limit " & t(n)
                t(k) = ""
                t(n) = ""
                ' The select ends at the bracket around it, or with the statement.
                Dim e As Integer = i, iDepth As Integer = 0
                Do While e < t.Count
                    If t(e) = "(" Then iDepth += 1
                    If t(e) = ")" Then iDepth -= 1
                    If iDepth < 0 Then Exit Do
                    e += 1
                Loop
                If e < t.Count Then t(e) = sLimit & t(e) Else t.Add(sLimit)
            Next
            Dim sb As New Text.StringBuilder()
            For i As Integer = 0 To t.Count - 1
                sb.Append(t(i))
                ' Jet reads "5AND" as 5 AND; SQLite needs the blank.
                If i < t.Count - 1 AndAlso t(i).Length > 0 AndAlso Char.IsDigit(t(i)(0)) AndAlso IsWord(t(i + 1)) Then sb.Append(" "c)
            Next
            Return sb.ToString()
        End Function

        Private Function Eq(ByVal a As String, ByVal b As String) As Boolean
            Return String.Equals(a, b, StringComparison.OrdinalIgnoreCase)
        End Function

        Private Function IsWord(ByVal s As String) As Boolean
            Return s.Length > 0 AndAlso (Char.IsLetter(s(0)) OrElse s(0) = "_"c OrElse s(0) = "["c)
        End Function

        ' The next token in direction iDir that is not blank: -1 or t.Count when there is none.
        Private Function Skip(ByVal t As Collections.Generic.List(Of String), ByVal i As Integer, ByVal iDir As Integer) As Integer
            i += iDir
            Do While i >= 0 AndAlso i < t.Count AndAlso (t(i).Length = 0 OrElse Char.IsWhiteSpace(t(i)(0)))
                i += iDir
            Loop
            Return i
        End Function

        ' The bracket that matches the one at i, looking in direction iDir.
        Private Function Pair(ByVal t As Collections.Generic.List(Of String), ByVal i As Integer, ByVal iDir As Integer) As Integer
            Dim iDepth As Integer = 0
            Do While i >= 0 AndAlso i < t.Count
                If t(i) = "(" Then iDepth += iDir
                If t(i) = ")" Then iDepth -= iDir
                If iDepth = 0 Then Return i
                i += iDir
            Loop
            Return i - iDir
        End Function

        ' Whether the chain of operands joined by arithmetic around the + at i holds a text literal or a cstr().
        Private Function TextChain(ByVal t As Collections.Generic.List(Of String), ByVal i As Integer) As Boolean
            For Each iDir As Integer In New Integer() {-1, 1}
                Dim j As Integer = Skip(t, i, iDir)
                Do While j >= 0 AndAlso j < t.Count
                    Dim iFunc As Integer = -1
                    If iDir < 0 AndAlso t(j) = ")" Then
                        j = Pair(t, j, -1)
                        If Skip(t, j, -1) >= 0 AndAlso IsWord(t(Skip(t, j, -1))) Then iFunc = Skip(t, j, -1)
                    ElseIf iDir > 0 AndAlso IsWord(t(j)) AndAlso Skip(t, j, 1) < t.Count AndAlso t(Skip(t, j, 1)) = "(" Then
                        iFunc = j
                        j = Pair(t, Skip(t, j, 1), 1)
                    ElseIf t(j) = "(" Then
                        j = Pair(t, j, 1)
                    End If
                    If t(j).StartsWith("'") OrElse (iFunc >= 0 AndAlso Eq(t(iFunc), "cstr")) Then Return True
                    If iFunc >= 0 AndAlso iDir < 0 Then j = iFunc
                    ' a qualified name a.b
                    Do While Skip(t, j, iDir) >= 0 AndAlso Skip(t, j, iDir) < t.Count AndAlso t(Skip(t, j, iDir)) = "."
                        j = Skip(t, Skip(t, j, iDir), iDir)
                    Loop
                    Dim q As Integer = Skip(t, j, iDir)
                    If q < 0 OrElse q >= t.Count OrElse Array.IndexOf(s_sArith, t(q)) < 0 Then Exit Do
                    j = Skip(t, q, iDir)
                Loop
            Next
            Return False
        End Function
    End Module
End Namespace
