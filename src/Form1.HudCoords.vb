' Parses one space-separated HUD line (name, latitude, longitude, optional altitude, optional
' speed) into a string of the lower-cased name followed by the scaled numbers. A failed field
' check returns Nothing early, and any exception is caught and also gives Nothing.
Imports System.Net.Sockets
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Speech.Synthesis
Imports AW.Windows.Forms
Imports AW.Utils

Imports Newtonsoft
Imports Newtonsoft.Json
Imports System.ServiceModel

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Exit Function leaves the untyped result unset, so each rejected line returns Nothing.
    ''' </summary>
    Private Function CalcCoordsHUD(ByVal CoordsHUD As String)

        Try

            Dim Lat, Lng, Alt, Speed As Double
            ' Direction letters are upper-cased and the altitude marker lower-cased, so the later
            ' Contains checks need only one case each.
            CoordsHUD = ReplaceCharacters(CoordsHUD, "n", "N")
            CoordsHUD = ReplaceCharacters(CoordsHUD, "s", "S")
            CoordsHUD = ReplaceCharacters(CoordsHUD, "e", "E")
            CoordsHUD = ReplaceCharacters(CoordsHUD, "w", "W")
            CoordsHUD = ReplaceCharacters(CoordsHUD, "A", "a")

            Dim WPC As String = Nothing
            Dim PrevCoords As New ArrayList
            ' The two appended spaces guarantee two empty trailing fields, so a line may omit
            ' altitude and speed.
            PrevCoords.Add((CoordsHUD & "  ").Split(" "))

            ' The list holds a single split line, so this loop runs once.
            For Each Coord In PrevCoords
                ' Latitude must carry N or S, and longitude must carry E or W but not N or S, so
                ' swapped fields are rejected.
                If Not Coord(1).contains("N") And Not Coord(1).contains("S") Then
                    Exit Function
                ElseIf Not Coord(2).contains("E") And Not Coord(2).contains("W") Then
                    Exit Function
                ElseIf Coord(2) = Nothing Then
                    Exit Function

                ElseIf Coord(2).contains("N") Then
                    Exit Function
                ElseIf Coord(2).contains("S") Then
                    Exit Function


                Else : WPC = Coord(0)

                End If


                ' South is negative and values are scaled by 1000, so 12.5N gives 12500 and 12.5S
                ' gives -12500.
                If Coord(1).Contains("N") Then : ReplaceCharacters(Coord(1), "N", "") : Lat = Val(ReplaceCharacters(Coord(1), ",", ".")) * 1000
                ElseIf Coord(1).Contains("S") Then : ReplaceCharacters(Coord(1), "S", "") : Lat = Val(ReplaceCharacters(Coord(1), ",", ".")) * -1 * 1000
                End If

                ' West is positive and East negative.
                If Coord(2).Contains("W") Then : ReplaceCharacters(Coord(2), "W", "") : Lng = Val(ReplaceCharacters(Coord(2), ",", ".")) * 1000
                ElseIf Coord(2).Contains("E") Then : ReplaceCharacters(Coord(2), "E", "") : Lng = Val(ReplaceCharacters(Coord(2), ",", ".")) * -1 * 1000
                End If


                ' An empty field compares equal to Nothing, so a missing altitude leaves Alt at 0.
                If Coord(3) <> Nothing Then
                    If Coord(3).contains("a") Then 'Altitude
                        ReplaceCharacters(Coord(3), "A", "")
                        Alt = Val(ReplaceCharacters(Coord(3), ",", ".")) * 1000
                    Else
                        Alt = Val(ReplaceCharacters(Coord(3), ",", ".")) * 1000
                    End If
                End If


                If Coord(4) <> Nothing Then
                    ' Speed is scaled by 10, so 7 becomes 70.
                    Speed = Val(Coord(4)) * 10
                End If

            Next

            PrevCoords.Clear()
            ' A line with no altitude or speed ends in " 0 0".
            Return WPC.ToLower & " " & Lat & " " & Lng & " " & Alt & " " & Speed

        Catch
            Return Nothing

        End Try


    End Function


End Class
