' Stand-in for the outside updater AutoUpdate (AutoUpdate.AutoUpdate.UpdateFiles), which can't be
' had here. A small working replacement:
' At the address given (a folder URL ending in "/") it reads the list update.txt, one file a line:
'     name|version          e.g.  Readme.rtf|1.0.0.1
' (blank lines and lines starting with # are skipped; name is relative to the program's folder and
' to the address). A listed file is newer when its version is above the local one, which is, in
' this order: the version noted for it in the program folder's own copy of update.txt (written
' after each update), else the file version of the file in the program's folder, else the
' program's own version; a file missing from the program's folder is always fetched.
' Newer files are downloaded from the address into the program's folder. UpdateFiles answers True
' when it downloaded something (the caller then ends), False when nothing was newer or the address
' can't be reached.
Imports System.IO
Imports System.Net
Imports System.Reflection

Namespace AutoUpdate

    Public Class AutoUpdate

        Private Const ListName As String = "update.txt"

        Public Shared Function UpdateFiles(ByVal url As String) As Boolean
            Dim programFolder As String = AppDomain.CurrentDomain.BaseDirectory
            Dim listText As String

            Try
                Using wc As New WebClient()
                    listText = wc.DownloadString(url & ListName)
                End Using
            Catch ex As Exception
                Return False
            End Try

            Dim noted As New Dictionary(Of String, Version)(StringComparer.OrdinalIgnoreCase)
            If File.Exists(Path.Combine(programFolder, ListName)) Then noted = ReadList(File.ReadAllText(Path.Combine(programFolder, ListName)))
            Dim listed As Dictionary(Of String, Version) = ReadList(listText)
            Dim updated As Boolean = False

            For Each item As KeyValuePair(Of String, Version) In listed
                Dim localPath As String = Path.Combine(programFolder, item.Key.Replace("\", "/"))
                If File.Exists(localPath) AndAlso item.Value <= LocalVersion(localPath, item.Key, noted) Then Continue For

                Try
                    Dim folder As String = Path.GetDirectoryName(localPath)
                    If Not Directory.Exists(folder) Then Directory.CreateDirectory(folder)
                    ' Downloaded beside the target first, then swapped in: a running file can be
                    ' renamed but not overwritten.
                    Using wc As New WebClient()
                        wc.DownloadFile(url & item.Key.Replace("\", "/"), localPath & ".new")
                    End Using
                    If File.Exists(localPath) Then
                        If File.Exists(localPath & ".old") Then File.Delete(localPath & ".old")
                        File.Move(localPath, localPath & ".old")
                    End If
                    File.Move(localPath & ".new", localPath)
                    updated = True
                Catch ex As Exception
                    If File.Exists(localPath & ".new") Then File.Delete(localPath & ".new")
                End Try
            Next

            If updated Then File.WriteAllText(Path.Combine(programFolder, ListName), listText)
            Return updated
        End Function

        Private Shared Function LocalVersion(ByVal localPath As String, ByVal name As String, ByVal noted As Dictionary(Of String, Version)) As Version
            If noted.ContainsKey(name) Then Return noted(name)

            Dim fileVersion As Version = Nothing
            If Version.TryParse(FileVersionInfo.GetVersionInfo(localPath).FileVersion, fileVersion) Then Return fileVersion

            Dim program As Assembly = Assembly.GetEntryAssembly()
            If program Is Nothing Then Return New Version(0, 0)
            Return program.GetName().Version
        End Function

        ' name|version lines; a line that does not read as one is skipped.
        Private Shared Function ReadList(ByVal text As String) As Dictionary(Of String, Version)
            Dim list As New Dictionary(Of String, Version)(StringComparer.OrdinalIgnoreCase)
            For Each line As String In text.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                If line.Trim().StartsWith("#") Then Continue For
                Dim parts As String() = line.Split("|"c)
                Dim listedVersion As Version = Nothing
                If parts.Length >= 2 AndAlso parts(0).Trim() <> "" AndAlso Version.TryParse(parts(1).Trim(), listedVersion) Then
                    list(parts(0).Trim()) = listedVersion
                End If
            Next
            Return list
        End Function

    End Class

End Namespace
