Imports System.IO
Imports System.Text

''' <summary>
''' Reads and writes INI files ("[Section]" lines, "Key=Value" lines, ";" comments) in managed
''' code. Sections and keys are compared without regard to case and to spaces around them, so
''' "Drag =1.0" is key "Drag"; values are returned trimmed. A missing file, section or key reads
''' as "". A value is written and read up to its first NUL, as the Windows profile API does. Writing
''' keeps every other line of the file as it was.
''' </summary>
Public Class clsIni

    ' The files are ANSI text as the simulator reads them: Windows-1252, with no byte-order mark.
    Private Shared ReadOnly IniEncoding As Encoding = Encoding.GetEncoding(1252)

    ''' <summary>
    ''' The value of Key in Section, or "" when the file, section or key is absent.
    ''' </summary>
    Public Function INIRead(ByVal FileName As String, ByVal Section As String, ByVal Key As String) As String
        If Not File.Exists(FileName) Then Return ""
        Dim blnInSection As Boolean = False
        For Each strLine As String In File.ReadAllLines(FileName, IniEncoding)
            Dim strSection As String = GetSection(strLine)
            If strSection IsNot Nothing Then
                blnInSection = SameName(strSection, Section)
            ElseIf blnInSection Then
                Dim intEq As Integer = strLine.IndexOf("="c)
                If intEq > 0 AndAlso Not IsComment(strLine) AndAlso SameName(strLine.Substring(0, intEq), Key) Then
                    Return Split(strLine.Substring(intEq + 1), vbNullChar)(0).Trim()
                End If
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Sets Key in Section to Value: the key's line is replaced where it stands, a new key goes
    ''' after the section's last line, and a new section goes at the end of the file.
    ''' </summary>
    Public Sub INIWrite(ByVal FileName As String, ByVal Section As String, ByVal Key As String, ByVal Value As String)
        Dim Lines As New List(Of String)
        If File.Exists(FileName) Then Lines.AddRange(File.ReadAllLines(FileName, IniEncoding))
        Dim strNewLine As String = Key & "=" & Split(Value, vbNullChar)(0)
        Dim intSectionEnd As Integer = -1
        Dim blnInSection As Boolean = False
        For i As Integer = 0 To Lines.Count - 1
            Dim strSection As String = GetSection(Lines(i))
            If strSection IsNot Nothing Then
                blnInSection = SameName(strSection, Section)
                If blnInSection Then intSectionEnd = i
            ElseIf blnInSection Then
                Dim intEq As Integer = Lines(i).IndexOf("="c)
                If intEq > 0 AndAlso Not IsComment(Lines(i)) AndAlso SameName(Lines(i).Substring(0, intEq), Key) Then
                    Lines(i) = strNewLine
                    File.WriteAllLines(FileName, Lines.ToArray(), IniEncoding)
                    Exit Sub
                End If
                If Lines(i).Trim() <> "" Then intSectionEnd = i
            End If
        Next
        If intSectionEnd >= 0 Then
            Lines.Insert(intSectionEnd + 1, strNewLine)
        Else
            If Lines.Count > 0 AndAlso Lines(Lines.Count - 1).Trim() <> "" Then Lines.Add("")
            Lines.Add("[" & Section & "]")
            Lines.Add(strNewLine)
        End If
        File.WriteAllLines(FileName, Lines.ToArray(), IniEncoding)
    End Sub

    ''' <summary>
    ''' Removes Key from Section, or the whole section with its keys when no key is given.
    ''' </summary>
    Public Sub INIDelete(ByVal FileName As String, ByVal Section As String, Optional ByVal Key As String = Nothing)
        If Not File.Exists(FileName) Then Exit Sub
        Dim Lines As New List(Of String)
        Dim blnInSection As Boolean = False
        For Each strLine As String In File.ReadAllLines(FileName, IniEncoding)
            Dim strSection As String = GetSection(strLine)
            If strSection IsNot Nothing Then
                blnInSection = SameName(strSection, Section)
                If blnInSection And Key Is Nothing Then Continue For
            ElseIf blnInSection Then
                If Key Is Nothing Then Continue For
                Dim intEq As Integer = strLine.IndexOf("="c)
                If intEq > 0 AndAlso Not IsComment(strLine) AndAlso SameName(strLine.Substring(0, intEq), Key) Then Continue For
            End If
            Lines.Add(strLine)
        Next
        File.WriteAllLines(FileName, Lines.ToArray(), IniEncoding)
    End Sub

    'The name of a "[Section]" line, or Nothing for any other line
    Private Function GetSection(ByVal Line As String) As String
        Dim strLine As String = Line.Trim()
        If strLine.StartsWith("[") AndAlso strLine.EndsWith("]") Then
            Return strLine.Substring(1, strLine.Length - 2)
        End If
        Return Nothing
    End Function

    Private Function IsComment(ByVal Line As String) As Boolean
        Return Line.TrimStart().StartsWith(";")
    End Function

    Private Function SameName(ByVal Name1 As String, ByVal Name2 As String) As Boolean
        Return String.Equals(Name1.Trim(), Name2.Trim(), StringComparison.OrdinalIgnoreCase)
    End Function

End Class
