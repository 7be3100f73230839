Option Strict Off
Imports System.Threading.Thread
Imports AW
Imports AW.Helper
Imports System.IO
Imports System.Speech
Partial Public Class frmHUD
    Inherits System.Windows.Forms.Form

#Region "Shared Functions"

    Sub LoadPresets()
        Dim objReader As StreamReader
        Dim objrow As Object
        Try
            cboPreset.Items.Clear()
            ' A missing preset file leaves the list empty and logs no error.
            If System.IO.File.Exists(Application.StartupPath & "\HUD-Presets.txt") = False Then Exit Sub
            ' True makes the reader detect the encoding from a byte order mark.
            objReader = New StreamReader(Application.StartupPath & "\HUD-Presets.txt", True)
            Dim strSplit As New ArrayList
            Do
                objrow = objReader.ReadLine()
                If Not objrow Is Nothing Then
                    ' A blank line still splits into one empty field, so it adds an empty preset
                    ' name.
                    strSplit.Add(objrow.Split("|"))
                End If
            Loop Until objrow Is Nothing
            objReader.Close()
            For Each objrow In strSplit
                cboPreset.Items.Add(objrow(0))
            Next
        Catch ex As Exception
            WriteLog("Error_Log.txt", "PresetLoad - " & ex.Message)
        End Try
    End Sub

#End Region

#Region "Form Control"

    Private Sub cboPreset_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPreset.SelectedIndexChanged
        SearchPresets()
    End Sub

#End Region

End Class
