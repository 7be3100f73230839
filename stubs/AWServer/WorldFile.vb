' Stands in for the universe and world servers' stored state: a plain-text world file holding the
' universe attributes, the citizens, the worlds (attributes and rights), the people present, the
' objects and the ejections. Read at start, written back after every change.
'
' Format (lines starting with # are comments; attribute keys are AW.Attributes names):
'   [universe]                 Name=value lines (UniverseWelcomeMessage=...)
'   [citizens]                 number|name|privilege password|URL
'   [world NAME]               Name=value lines (WorldTitle=..., WorldBotsRight=*, WorldEjectRight=1 2~4 -3)
'                              plus Caretakers=<citizen list> (who gets caretaker capability)
'   [people NAME]              name|citizen|privilege|session|x y z yaw|IP
'   [objects NAME]             number|owner|build time|x y z|yaw tilt roll|type|model|description|action|data (Base64)
'   [ejections NAME]           IP|expiration|creation|comment       (times: seconds since 1970)
'   [universe ejections]       IP|expiration|creation|comment
Imports System.IO
Imports System.Net
Imports System.Text

Public Class Citizen
    Public Number As Integer
    Public Name As String
    Public PrivilegePassword As String
    Public Url As String
End Class

Public Class Person
    Public Name As String
    Public Citizen As Integer
    Public Privilege As Integer
    Public Session As Integer
    Public X, Y, Z, Yaw As Integer
    Public IP As String
End Class

Public Class WorldObject
    Public Number As Integer
    Public Owner As Integer
    Public BuildTime As Integer
    Public X, Y, Z As Integer
    Public Yaw, Tilt, Roll As Integer
    Public Type As Integer
    Public Model As String = ""
    Public Description As String = ""
    Public Action As String = ""
    Public Data As String = ""

    Public ReadOnly Property CellX As Integer
        Get
            Return CInt(Math.Floor(X / 1000.0))
        End Get
    End Property

    Public ReadOnly Property CellZ As Integer
        Get
            Return CInt(Math.Floor(Z / 1000.0))
        End Get
    End Property
End Class

Public Class Ejection
    Public IP As String
    Public Expiration As Integer
    Public Creation As Integer
    Public Comment As String = ""

    ''' <summary>The IPv4 address as the SDK gives it (attribute 216, EjectionAddress).</summary>
    Public ReadOnly Property Address As Integer
        Get
            Return WorldFile.AddressFromIP(IP)
        End Get
    End Property
End Class

Public Class World
    Public Name As String
    Public ReadOnly Attributes As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Public ReadOnly People As New List(Of Person)
    Public ReadOnly Objects As New List(Of WorldObject)
    Public ReadOnly Ejections As New List(Of Ejection)

    Public Function Attribute(ByVal name As String) As String
        Dim value As String = Nothing
        If Attributes.TryGetValue(name, value) Then Return value
        Return ""
    End Function

    Public Function IsCaretaker(ByVal citizen As Integer) As Boolean
        Return Global.AW.Utility.InRightsList(Attribute("Caretakers"), citizen)
    End Function

    Public Function FindPerson(ByVal session As Integer) As Person
        Return People.FirstOrDefault(Function(p) p.Session = session)
    End Function
End Class

Public Class WorldFile
    Public Path As String
    Public ReadOnly Universe As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Public ReadOnly Citizens As New List(Of Citizen)
    Public ReadOnly Worlds As New List(Of World)
    Public ReadOnly UniverseEjections As New List(Of Ejection)

    Public Shared Function Now1970() As Integer
        Return CInt((DateTime.UtcNow - New DateTime(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc)).TotalSeconds)
    End Function

    Public Shared Function AddressFromIP(ByVal ip As String) As Integer
        Dim parsed As IPAddress = Nothing
        If IPAddress.TryParse(If(ip, ""), parsed) AndAlso parsed.GetAddressBytes().Length = 4 Then
            Return BitConverter.ToInt32(parsed.GetAddressBytes(), 0)
        End If
        Return 0
    End Function

    Public Function FindWorld(ByVal name As String) As World
        Return Worlds.FirstOrDefault(Function(w) String.Equals(w.Name, Trim(If(name, "")), StringComparison.OrdinalIgnoreCase))
    End Function

    Private Function WorldNamed(ByVal name As String) As World
        Dim world As World = FindWorld(name)
        If world Is Nothing Then
            world = New World With {.Name = name.Trim()}
            Worlds.Add(world)
        End If
        Return world
    End Function

    Private Shared Function Numbers(ByVal text As String) As Integer()
        Return text.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(t) CInt(Val(t))).ToArray()
    End Function

    Private Shared Function Field(ByVal fields As String(), ByVal index As Integer) As String
        If index < fields.Length Then Return fields(index).Trim()
        Return ""
    End Function

    Private Shared Function ReadEjection(ByVal fields As String()) As Ejection
        Return New Ejection With {.IP = Field(fields, 0), .Expiration = CInt(Val(Field(fields, 1))),
                                  .Creation = CInt(Val(Field(fields, 2))), .Comment = Field(fields, 3)}
    End Function

    Public Shared Function Load(ByVal path As String) As WorldFile
        Dim file As New WorldFile With {.Path = path}
        Dim section As String = ""
        Dim sectionWorld As String = ""
        For Each raw As String In IO.File.ReadAllLines(path, Encoding.UTF8)
            Dim line As String = raw.Trim()
            If line = "" OrElse line.StartsWith("#") Then Continue For
            If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                Dim header As String = line.Substring(1, line.Length - 2).Trim()
                Dim space As Integer = header.IndexOf(" "c)
                If header.Equals("universe ejections", StringComparison.OrdinalIgnoreCase) Then
                    section = "universe ejections"
                ElseIf space > 0 Then
                    section = header.Substring(0, space).ToLower()
                    sectionWorld = header.Substring(space + 1).Trim()
                    file.WorldNamed(sectionWorld)
                Else
                    section = header.ToLower()
                End If
                Continue For
            End If
            Dim fields As String() = line.Split("|"c)
            Select Case section
                Case "universe", "world"
                    Dim equals As Integer = line.IndexOf("="c)
                    If equals <= 0 Then Continue For
                    Dim key As String = line.Substring(0, equals).Trim()
                    Dim value As String = line.Substring(equals + 1).Trim()
                    If section = "universe" Then file.Universe(key) = value Else file.WorldNamed(sectionWorld).Attributes(key) = value
                Case "citizens"
                    file.Citizens.Add(New Citizen With {.Number = CInt(Val(Field(fields, 0))), .Name = Field(fields, 1),
                                                        .PrivilegePassword = Field(fields, 2), .Url = Field(fields, 3)})
                Case "people"
                    Dim position As Integer() = Numbers(Field(fields, 4))
                    ReDim Preserve position(3)
                    file.WorldNamed(sectionWorld).People.Add(New Person With {
                        .Name = Field(fields, 0), .Citizen = CInt(Val(Field(fields, 1))), .Privilege = CInt(Val(Field(fields, 2))),
                        .Session = CInt(Val(Field(fields, 3))), .X = position(0), .Y = position(1), .Z = position(2), .Yaw = position(3),
                        .IP = Field(fields, 5)})
                Case "objects"
                    Dim position As Integer() = Numbers(Field(fields, 3))
                    ReDim Preserve position(2)
                    Dim turn As Integer() = Numbers(Field(fields, 4))
                    ReDim Preserve turn(2)
                    file.WorldNamed(sectionWorld).Objects.Add(New WorldObject With {
                        .Number = CInt(Val(Field(fields, 0))), .Owner = CInt(Val(Field(fields, 1))), .BuildTime = CInt(Val(Field(fields, 2))),
                        .X = position(0), .Y = position(1), .Z = position(2), .Yaw = turn(0), .Tilt = turn(1), .Roll = turn(2),
                        .Type = CInt(Val(Field(fields, 5))), .Model = Field(fields, 6), .Description = Field(fields, 7),
                        .Action = Field(fields, 8), .Data = Field(fields, 9)})
                Case "ejections"
                    file.WorldNamed(sectionWorld).Ejections.Add(ReadEjection(fields))
                Case "universe ejections"
                    file.UniverseEjections.Add(ReadEjection(fields))
            End Select
        Next
        Return file
    End Function

    Private Shared Function Clean(ByVal text As String) As String
        Return If(text, "").Replace("|", "/").Replace(vbCr, " ").Replace(vbLf, " ")
    End Function

    Public Sub Save()
        Dim out As New StringBuilder
        out.AppendLine("# World file of the universe/world server stand-in (stubs/AWServer). Rewritten on every change.")
        out.AppendLine("[universe]")
        For Each pair In Universe
            out.AppendLine(pair.Key & "=" & Clean(pair.Value))
        Next
        out.AppendLine()
        out.AppendLine("[citizens]")
        out.AppendLine("# number|name|privilege password|URL")
        For Each c As Citizen In Citizens
            out.AppendLine(String.Join("|", c.Number, Clean(c.Name), Clean(c.PrivilegePassword), Clean(c.Url)))
        Next
        For Each w As World In Worlds
            out.AppendLine()
            out.AppendLine("[world " & w.Name & "]")
            For Each pair In w.Attributes
                out.AppendLine(pair.Key & "=" & Clean(pair.Value))
            Next
            out.AppendLine()
            out.AppendLine("[people " & w.Name & "]")
            out.AppendLine("# name|citizen|privilege|session|x y z yaw|IP")
            For Each p As Person In w.People
                out.AppendLine(String.Join("|", Clean(p.Name), p.Citizen, p.Privilege, p.Session, p.X & " " & p.Y & " " & p.Z & " " & p.Yaw, p.IP))
            Next
            out.AppendLine()
            out.AppendLine("[objects " & w.Name & "]")
            out.AppendLine("# number|owner|build time|x y z|yaw tilt roll|type|model|description|action|data (Base64)")
            For Each o As WorldObject In w.Objects
                out.AppendLine(String.Join("|", o.Number, o.Owner, o.BuildTime, o.X & " " & o.Y & " " & o.Z, o.Yaw & " " & o.Tilt & " " & o.Roll,
                                           o.Type, Clean(o.Model), Clean(o.Description), Clean(o.Action), Clean(o.Data)))
            Next
            out.AppendLine()
            out.AppendLine("[ejections " & w.Name & "]")
            out.AppendLine("# IP|expiration|creation|comment")
            For Each e As Ejection In w.Ejections
                out.AppendLine(String.Join("|", e.IP, e.Expiration, e.Creation, Clean(e.Comment)))
            Next
        Next
        out.AppendLine()
        out.AppendLine("[universe ejections]")
        out.AppendLine("# IP|expiration|creation|comment")
        For Each e As Ejection In UniverseEjections
            out.AppendLine(String.Join("|", e.IP, e.Expiration, e.Creation, Clean(e.Comment)))
        Next
        IO.File.WriteAllText(Path, out.ToString(), New UTF8Encoding(False))
    End Sub
End Class
