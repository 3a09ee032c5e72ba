''' <summary>
''' Reads and writes keys of a plain INI text file: [Section] lines followed by Key=Value lines.
''' </summary>
Module ini
    ''' <summary>
    ''' Returns the value of Key in Section, or DefaultValue when the file, the section or the key is
    ''' absent.
    ''' </summary>
    Public Function GetINI(ByVal Section As String, ByVal Key As String, ByVal DefaultValue As String, ByVal FileName As String) As String
        If Not IO.File.Exists(FileName) Then Return DefaultValue
        Dim lines As String() = IO.File.ReadAllLines(FileName)
        Dim index As Integer = FindKey(lines, Section, Key)
        If index < 0 Then Return DefaultValue
        Return lines(index).Substring(lines(index).IndexOf("="c) + 1).Trim
    End Function

    ''' <summary>
    ''' Sets Key in Section to Value. The file, the section or the key is created when absent, and
    ''' every other line is kept.
    ''' </summary>
    Public Sub WriteINI(ByVal Section As String, ByVal Key As String, ByVal Value As String, ByVal FileName As String)
        Dim lines As New List(Of String)
        If IO.File.Exists(FileName) Then lines.AddRange(IO.File.ReadAllLines(FileName))
        Dim index As Integer = FindKey(lines.ToArray, Section, Key)
        If index >= 0 Then
            lines(index) = Key & "=" & Value
        Else
            Dim sectionLine As Integer = lines.FindIndex(Function(l) IsSection(l, Section))
            If sectionLine < 0 Then
                lines.Add("[" & Section & "]")
                lines.Add(Key & "=" & Value)
            Else
                ' The new key goes after the last key of the section, before any blank lines.
                Dim last As Integer = sectionLine
                For i As Integer = sectionLine + 1 To lines.Count - 1
                    If lines(i).Trim.StartsWith("[") Then Exit For
                    If lines(i).Trim <> "" Then last = i
                Next
                lines.Insert(last + 1, Key & "=" & Value)
            End If
        End If
        IO.File.WriteAllLines(FileName, lines)
    End Sub

    Private Function IsSection(ByVal line As String, ByVal Section As String) As Boolean
        line = line.Trim
        Return line.StartsWith("[") AndAlso line.EndsWith("]") AndAlso String.Equals(line.Substring(1, line.Length - 2).Trim, Section, StringComparison.OrdinalIgnoreCase)
    End Function

    Private Function FindKey(ByVal lines As String(), ByVal Section As String, ByVal Key As String) As Integer
        Dim inSection As Boolean = False
        For i As Integer = 0 To lines.Length - 1
            Dim line As String = lines(i).Trim
            If line.StartsWith("[") Then
                inSection = IsSection(line, Section)
            ElseIf inSection AndAlso line.Contains("=") Then
                If String.Equals(line.Substring(0, line.IndexOf("="c)).Trim, Key, StringComparison.OrdinalIgnoreCase) Then Return i
            End If
        Next
        Return -1
    End Function
End Module
