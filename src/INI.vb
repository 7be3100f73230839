Imports System.IO

''' <summary>
''' Writes one key of an ini file in the layout ArrJumpPoints (Form1.HudEventsAndTranslation.vb) reads: "[section]"
''' header lines, each followed by "key=value" lines, with no blank lines. The file is read and
''' written with the system ANSI code page, as the reader uses.
''' </summary>
Public Class INI

    Private ReadOnly strPath As String

    Public Sub New(ByVal path As String)
        strPath = path
    End Sub

    ''' <summary>
    ''' Sets key to value in section, adding the section and the key when missing. A value of
    ''' Nothing deletes the key. Section and key names match without regard to case; all other
    ''' lines are kept as they are.
    ''' </summary>
    Public Sub WriteString(ByVal section As String, ByVal key As String, ByVal value As String)
        Dim lines As New List(Of String)
        If File.Exists(strPath) Then
            lines.AddRange(File.ReadAllLines(strPath, System.Text.Encoding.Default))
        ElseIf value Is Nothing Then
            Exit Sub
        End If

        ' Finds the section header and the line after its last line.
        Dim intSection As Integer = -1
        Dim intEnd As Integer = lines.Count
        For i As Integer = 0 To lines.Count - 1
            If lines(i).StartsWith("[") Then
                If intSection >= 0 Then
                    intEnd = i
                    Exit For
                End If
                If String.Compare(lines(i).Replace("[", "").Replace("]", "").Trim, section, True) = 0 Then
                    intSection = i
                End If
            End If
        Next

        If intSection < 0 Then
            If value Is Nothing Then Exit Sub
            lines.Add("[" & section & "]")
            lines.Add(key & "=" & value)
        Else
            Dim intKey As Integer = -1
            For i As Integer = intSection + 1 To intEnd - 1
                If String.Compare(lines(i).Split("="c)(0).Trim, key, True) = 0 Then
                    intKey = i
                    Exit For
                End If
            Next

            If value Is Nothing Then
                If intKey < 0 Then Exit Sub
                lines.RemoveAt(intKey)
            ElseIf intKey >= 0 Then
                lines(intKey) = key & "=" & value
            Else
                lines.Insert(intEnd, key & "=" & value)
            End If
        End If

        File.WriteAllLines(strPath, lines.ToArray, System.Text.Encoding.Default)
    End Sub

End Class
