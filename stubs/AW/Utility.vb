' Stands in for AW.Utility of the AW SDK wrapper: Wait(ms), inside which the events and callbacks
' the server stand-in pushed are raised on the caller's thread, and SectorFromCell.
Namespace AW

    Public NotInheritable Class Utility

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Raises, one at a time and on the calling thread, what the servers pushed to any instance,
        ''' for up to ms milliseconds (at least one pass). A Wait called from inside a handler that
        ''' Wait raised only sleeps, so one handler finishes before the next event is raised.
        ''' </summary>
        Public Shared Function Wait(ByVal ms As Integer) As Result
            Dim deadline As DateTime = DateTime.UtcNow.AddMilliseconds(Math.Max(ms, 0))
            Do
                If Not Instance.DispatchPending() Then
                    Dim left As Integer = CInt((deadline - DateTime.UtcNow).TotalMilliseconds)
                    If left <= 0 Then Exit Do
                    Instance.WaitForPush(Math.Min(left, 50))
                End If
            Loop While DateTime.UtcNow < deadline
            Return Result.Success
        End Function

        ''' <summary>The sector (8 x 8 cells, centred on cell 0) a cell lies in.</summary>
        Public Shared Function SectorFromCell(ByVal cell As Integer) As Integer
            Return CInt(Math.Floor((cell + 4) / 8.0))
        End Function

        ''' <summary>
        ''' A world rights list, as the program writes it and the server keeps it and sends it on
        ''' Enter: citizen numbers separated by blanks, "a~b" for a range, "-n" leaves citizen n
        ''' out, "0" for tourists, "*" for everyone.
        ''' </summary>
        Public Shared Function InRightsList(ByVal list As String, ByVal citizen As Integer) As Boolean
            Dim entries As String() = If(list, "").Split(New Char() {","c, " "c, ";"c}, StringSplitOptions.RemoveEmptyEntries)
            If entries.Contains("-" & citizen) Then Return False
            For Each entry As String In entries
                If entry = "*" Then Return True
                Dim tilde As Integer = entry.IndexOf("~"c)
                Dim low, high As Integer
                If tilde > 0 AndAlso Integer.TryParse(entry.Substring(0, tilde), low) AndAlso Integer.TryParse(entry.Substring(tilde + 1), high) Then
                    If citizen >= low AndAlso citizen <= high Then Return True
                ElseIf Integer.TryParse(entry, low) AndAlso low = citizen Then
                    Return True
                End If
            Next
            Return False
        End Function

    End Class

End Namespace
