Imports System.IO
Imports System.Text

Public Class ClassMain

    ''' <summary>
    ''' The exe's folder, ending with a separator; frmMain_Load sets it.
    ''' </summary>
    Public MainPath As String
    Public defUri As String
    Public windowMax As Integer

    ''' <summary>
    ''' Index 0 holds the left table ([Cost0]) and index 1 the right one ([Cost1]). Distances are in
    ''' metres and costs in yen.
    ''' </summary>
    Public taxi_Name(1) As String
    Public taxi_Start_dis(1) As Integer
    Public taxi_Start_cost(1) As Integer
    Public taxi_Sub_add(1) As Integer
    Public taxi_Sub_cost(1) As Integer
    Public taxi_Sub_dis(1) As Integer
    Public taxi_End_add(1) As Integer
    Public taxi_End_cost(1) As Integer

    Public Sub InitLoad()
        Dim iPath As String = MainPath & "INI\main.ini"
        defUri = IniRead(iPath, "web", "url")
        windowMax = Val(IniRead(iPath, "Window", "max"))
        For cnt As Integer = 0 To 1
            Dim sec As String = "Cost" & cnt.ToString
            taxi_Name(cnt) = IniRead(iPath, sec, "Name")
            taxi_Start_dis(cnt) = Val(IniRead(iPath, sec, "Start_Dis"))
            taxi_Start_cost(cnt) = Val(IniRead(iPath, sec, "Start_Cost"))
            taxi_Sub_add(cnt) = Val(IniRead(iPath, sec, "Sub_Add"))
            taxi_Sub_cost(cnt) = Val(IniRead(iPath, sec, "Sub_Cost"))
            taxi_Sub_dis(cnt) = Val(IniRead(iPath, sec, "Sub_Dis"))
            taxi_End_add(cnt) = Val(IniRead(iPath, sec, "End_Add"))
            taxi_End_cost(cnt) = Val(IniRead(iPath, sec, "End_Cost"))
        Next
    End Sub

    ''' <summary>
    ''' The fare of table tType for a ride of dis metres; 0 for 0 metres or less.
    ''' </summary>
    Public Function TaxiCostCheck(tType As Integer, dis As Integer) As Integer
        If dis <= 0 Then Return 0
        Dim cost As Integer = taxi_Start_cost(tType)
        Dim endFrom As Integer = taxi_Start_dis(tType)
        ' A Sub tier, where the table has one, runs from Start_Dis to Sub_Dis.
        If taxi_Sub_dis(tType) > endFrom AndAlso taxi_Sub_add(tType) > 0 Then
            cost += StepCount(Math.Min(dis, taxi_Sub_dis(tType)) - endFrom, taxi_Sub_add(tType)) * taxi_Sub_cost(tType)
            endFrom = taxi_Sub_dis(tType)
        End If
        cost += StepCount(dis - endFrom, taxi_End_add(tType)) * taxi_End_cost(tType)
        Return cost
    End Function

    ''' <summary>
    ''' How many steps of stepDis metres, a part of one counting whole, cover dis metres.
    ''' </summary>
    Private Function StepCount(dis As Integer, stepDis As Integer) As Integer
        If dis <= 0 OrElse stepDis <= 0 Then Return 0
        Return CInt(Math.Ceiling(dis / stepDis))
    End Function

    ''' <summary>
    ''' The value of key in [section], or "" where the file, the section or the key is missing.
    ''' </summary>
    Private Function IniRead(iPath As String, section As String, key As String) As String
        Dim lines As List(Of String) = IniLines(iPath)
        Dim idx As Integer = FindKey(lines, section, key, 0)
        If idx < 0 Then Return ""
        Return lines(idx).Substring(lines(idx).IndexOf("=") + 1).Trim()
    End Function

    ''' <summary>
    ''' Writes key=value into [section] as Windows' profile functions do: the key's value is
    ''' replaced, else the key is added to the section, else the section is added at the end.
    ''' </summary>
    Public Sub IniWrite(iPath As String, section As String, key As String, value As String)
        Dim lines As List(Of String) = IniLines(iPath)
        Dim insertAt As Integer
        Dim idx As Integer = FindKey(lines, section, key, insertAt)
        If idx >= 0 Then
            lines(idx) = key & "=" & value
        ElseIf insertAt >= 0 Then
            lines.Insert(insertAt, key & "=" & value)
        Else
            lines.Add("[" & section & "]")
            lines.Add(key & "=" & value)
        End If
        File.WriteAllLines(iPath, lines, New UTF8Encoding(False))
    End Sub

    ''' <summary>
    ''' The file's lines, none where it does not exist. File.Exists is not asked: under Mono it
    ''' misses a relative path with backslashes, which MONO_IOMAP maps only when a file is opened.
    ''' </summary>
    Private Function IniLines(iPath As String) As List(Of String)
        Try
            Return New List(Of String)(File.ReadAllLines(iPath, Encoding.UTF8))
        Catch ex As Exception When TypeOf ex Is FileNotFoundException OrElse TypeOf ex Is DirectoryNotFoundException
            Return New List(Of String)
        End Try
    End Function

    ''' <summary>
    ''' The line of key in [section], or -1; insertAt is then the line after the section's last
    ''' entry, or -1 where there is no such section. Names match without regard to case.
    ''' </summary>
    Private Function FindKey(lines As List(Of String), section As String, key As String, ByRef insertAt As Integer) As Integer
        Dim inSection As Boolean = False
        insertAt = -1
        For cnt As Integer = 0 To lines.Count - 1
            Dim t As String = lines(cnt).Trim()
            If t.StartsWith("[") Then
                If inSection Then Exit For
                inSection = String.Equals(t.Trim("["c, "]"c).Trim(), section, StringComparison.OrdinalIgnoreCase)
                If inSection Then insertAt = cnt + 1
            ElseIf inSection AndAlso t <> "" Then
                insertAt = cnt + 1
                If t.Contains("=") AndAlso String.Equals(t.Substring(0, t.IndexOf("=")).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                    Return cnt
                End If
            End If
        Next
        Return -1
    End Function

End Class
