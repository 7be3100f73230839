' Builds a report on the user picked in cboAW and appends it in red to txtAW. When bolLogUserInfo
' is set, it also appends the same report to Logs\UserInfo.rtf. The session record comes from
' users_aw, the name of the privileges holder from that record or from UsersArr, and the citizen
' attributes and world rights from greeterAW. The record's pipe-separated geo string is unpacked
' only when GeoIP is on and the IP is a real address. The output splits into two paths by IP; each
' path has four layouts, chosen by the trial flag and the URL attribute, and each layout is
' written once to txtAW and once to txtUserInfo. For logging, txtUserInfo must be loaded from the
' file, appended to, saved and cleared, in that order.
Imports System.Speech.Synthesis
Imports System.IO
Imports System.Net.Sockets
Imports AW
Imports System.Text
Imports System.Media
Imports Microsoft.Win32
Imports System.Security.Permissions
Imports Ionic.Zip
Imports PhraseSearcher

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs each time a different entry is selected in cboAW. The selected item is treated as a
    ''' user name and matched against field 0 of each users_aw record.
    ''' </summary>
    Private Sub cboAW_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAW.SelectedIndexChanged
        Try

            Dim strUserName As String = CType(cboAW.SelectedItem, String)
            Dim sngSessionID As Integer = 0
            Dim strIP As String = Nothing
            Dim strCitNum As String = Nothing
            Dim strCurrentPrivsNum As String = Nothing
            Dim strCurrentPrivsName As String
            Dim strCurrentLocation As String = Nothing
            Dim strThisAWver As String = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision
            ' Despite the name, this is one pipe-separated string taken from field 7 of the record
            ' and split later in the GeoIP step.
            Dim arrGeoInfo As String
            'Get User's Session Info
            For Each arrayLine As String() In users_aw
                ' Record layout as read here: 0 name, 1 session ID, 2 IP, 3 citizen number, 4
                ' number whose privileges the session uses, 5 location text, 6 cached privileges
                ' name, 7 geo string. The loop stops at the first matching name.
                If arrayLine(0) = strUserName Then
                    arrayLine(0) = strUserName 'save new name
                    ' The field is a string and is converted implicitly to Integer on assignment.
                    sngSessionID = arrayLine(1)
                    strIP = arrayLine(2)
                    strCitNum = arrayLine(3)
                    strCurrentPrivsNum = arrayLine(4)
                    strCurrentLocation = arrayLine(5)
                    strCurrentPrivsName = arrayLine(6)
                    arrGeoInfo = arrayLine(7)
                    Exit For
                End If
            Next
            ' A privileges name in parentheses is built only when the session uses someone else's
            ' privileges. If the privileges number equals the citizen number, strCurrentPrivsName
            ' keeps whatever field 6 held.
            If strCurrentPrivsNum <> 0 Then 'Get objects current privs name
                If strCurrentPrivsNum <> strCitNum Then
                    ' The cached name from field 6 is used when present; comparing to Nothing is
                    ' also true for "", so an empty cached name triggers the scan. The scan reads
                    ' element 0 as the number and element 1 as the name, and it does not stop at a
                    ' hit, so the last matching row wins.
                    If strCurrentPrivsName = Nothing Then
                        For Each arrayLine In UsersArr
                            If strCurrentPrivsNum = arrayLine(0) Then strCurrentPrivsName = arrayLine(1)
                        Next
                    End If
                    ' Wraps the name for display after the number. For example, privileges number
                    ' 123 with name "Builder" prints as "123 (Builder)"; if no name was found, it
                    ' prints "123 ()".
                    strCurrentPrivsName = " (" & strCurrentPrivsName & ")"
                End If
            End If
            ' These stay Nothing and False unless the citizen lookup below succeeds. Together they
            ' choose which of the four report layouts is written: trial banner or not, URL line or
            ' not.
            Dim strCitType As String = Nothing
            Dim awcc As Boolean
            Try
                ' Citizen number "0" skips the query. CitizenAttributesByNumber loads that
                ' citizen's attributes into greeterAW, so the two Get calls that read them back
                ' must come after it.
                If strCitNum <> "0" Then
                    'This is slow and just as slow as getting the world name and citizen name after the #
                    greeterAW.CitizenAttributesByNumber(CInt(strCitNum))
                    ' This value is printed under the "URL:" label. Any exception in this block is
                    ' swallowed, which leaves strCitType Nothing and awcc False.
                    strCitType = greeterAW.GetString(CType(43, AW.Attributes))
                    awcc = greeterAW.GetBool(CType(442, AW.Attributes)) 'on trial
                End If
            Catch
                'Can fail on worlds ie JABB (won't let me check attribute on the JABB world)
            End Try

            ' Read outside the try block, whether or not the citizen query ran. It is printed just
            ' before strCurrentLocation on the Location line.
            Dim strCurrentLocBegin As String = greeterAW.GetString(CType(44, AW.Attributes))
            ' Declared as Object; while it is Nothing, it concatenates as an empty string in the
            ' report text.
            Dim strHostname As Object = Nothing

            'Determine which rights the user has

            Dim mnuEminentDom As Boolean = greeterAW.HasWorldRight(CInt(strCitNum), CType(51, AW.Attributes))
            ' Each right is checked twice: once for the user's own citizen number and once for the
            ' number whose privileges are in use. Both numbers go through CInt, so a non-numeric
            ' string there throws.
            Dim mnuPreviousEminent As Boolean = greeterAW.HasWorldRight(CInt(strCurrentPrivsNum), CType(51, AW.Attributes))
            Dim mnuEject As Boolean = greeterAW.HasWorldRight(CInt(strCitNum), CType(68, AW.Attributes))
            Dim mnuPreviousEject As Boolean = greeterAW.HasWorldRight(CInt(strCurrentPrivsNum), CType(68, AW.Attributes))
            Dim mnuPublicSpeaker As Boolean = greeterAW.HasWorldRight(CInt(strCitNum), CType(60, AW.Attributes))
            Dim mnuPreviousPublicSpeaker As Boolean = greeterAW.HasWorldRight(CInt(strCurrentPrivsNum), CType(60, AW.Attributes))
            Dim mnuExport As Boolean = greeterAW.HasWorldRight(CInt(strCitNum), CType(98, AW.Attributes))
            Dim mnuPreviousExport As Boolean = greeterAW.HasWorldRight(CInt(strCurrentPrivsNum), CType(98, AW.Attributes))
            Dim mnuSpecialObjects As Boolean = greeterAW.HasWorldRight(CInt(strCitNum), CType(53, AW.Attributes))
            Dim mnuPreviousSpecialObjects As Boolean = greeterAW.HasWorldRight(CInt(strCurrentPrivsNum), CType(53, AW.Attributes))
            Dim mnuTerrain As Boolean = greeterAW.HasWorldRight(CInt(strCitNum), CType(455, AW.Attributes))
            Dim mnuPreviousTerrain As Boolean = greeterAW.HasWorldRight(CInt(strCurrentPrivsNum), CType(455, AW.Attributes))
            Dim mnuVoiceChat As Boolean = greeterAW.HasWorldRight(CInt(strCitNum), CType(188, AW.Attributes))
            Dim mnuPreviousVoiceChat As Boolean = greeterAW.HasWorldRight(CInt(strCurrentPrivsNum), CType(188, AW.Attributes))
            Dim mnuV4 As Boolean = greeterAW.HasWorldRight(CInt(strCitNum), CType(420, AW.Attributes))
            Dim mnuPreviousV4 As Boolean = greeterAW.HasWorldRight(CInt(strCurrentPrivsNum), CType(420, AW.Attributes))

            ' A right is listed when either holder has it. For example, if the citizen lacks Eject
            ' but the privileges owner has it, "Eject" is still added. The order of the Add calls
            ' below sets the order of the Rights lines.
            Dim arrAttributes = New ArrayList
            'Compares users current privs to previous
            If CBool(mnuEminentDom Or mnuPreviousEminent) Then arrAttributes.Add("Eminent domain")
            If CBool(mnuEject Or mnuPreviousEject) Then arrAttributes.Add("Eject")
            If CBool(mnuPublicSpeaker Or mnuPreviousPublicSpeaker) Then arrAttributes.Add("Public speaker")
            If CBool(mnuExport Or mnuPreviousExport) Then arrAttributes.Add("Special action commands")
            If CBool(mnuSpecialObjects Or mnuPreviousSpecialObjects) Then arrAttributes.Add("Special objects")
            If CBool(mnuTerrain Or mnuPreviousTerrain) Then arrAttributes.Add("Terrain")
            If CBool(mnuVoiceChat Or mnuPreviousVoiceChat) Then arrAttributes.Add("Voice chat")
            If CBool(mnuV4 Or mnuPreviousV4) Then arrAttributes.Add("V4 objects")

            'GeoIP
            Dim city As String = Nothing
            Dim regionName As String = Nothing
            Dim longitude As String = Nothing
            Dim latitude As String = Nothing
            Dim postalCode As String = Nothing
            Dim countryName As String = Nothing
            Dim countryCode As String = Nothing
            Dim region As String = Nothing
            Dim continent As String = Nothing
            Dim capital As String = Nothing
            Dim callingCode As String = Nothing
            Dim EU As String = Nothing
            Dim arrGeoString As String = Nothing
            ' Any failure while unpacking, such as a geo string with fewer than 15 fields or a
            ' Nothing string, is swallowed. arrGeoString then stays Nothing, which concatenates as
            ' empty, so the report just has no geo lines.
            Try
                If GeoIP = True Then
                    If strIP <> "0.0.0.0" And strIP <> "" And strIP <> "N/A" Then
                        ' The string needs at least 15 pipe-separated fields, in GeoLocation's
                        ' order. Field 0 is the country name, 1 the country code, and 4 the
                        ' hostname.
                        Dim arrGeoInfoArr As String() = arrGeoInfo.Split("|")
                        countryName = arrGeoInfoArr(0)
                        countryCode = arrGeoInfoArr(1)
                        ' The remaining fields, as the report uses them: 2 region name, 3 city, 7
                        ' continent, 8 region, 9 postal code, 12 capital, 13 calling code, 14 EU.
                        regionName = arrGeoInfoArr(2)
                        city = arrGeoInfoArr(3)
                        ' The hostname also comes from the geo string, so with GeoIP off the
                        ' Hostname line in this path prints empty.
                        strHostname = arrGeoInfoArr(4)
                        longitude = arrGeoInfoArr(5)
                        latitude = arrGeoInfoArr(6)
                        continent = arrGeoInfoArr(7)
                        region = arrGeoInfoArr(8)
                        postalCode = arrGeoInfoArr(9)
                        ' Fields 10 and 11 overwrite the values taken from fields 6 and 5, so the
                        ' Coordinates line shows fields 10 and 11.
                        latitude = arrGeoInfoArr(10)
                        longitude = arrGeoInfoArr(11)
                        capital = arrGeoInfoArr(12)
                        callingCode = arrGeoInfoArr(13)
                        EU = arrGeoInfoArr(14)

                        ' Each label is followed by a tab. For example, country code "US" and name
                        ' "United States" render as "US ,United States", and a region renders as
                        ' "name (code)".
                        arrGeoString = "Continent:" & vbTab & continent & vbCrLf & _
                            "Country:" & vbTab & countryCode & " ," & countryName & vbCrLf & _
                            "Region:" & vbTab & regionName & " (" & region & ")" & vbCrLf & _
                            "City:" & vbTab & city & vbCrLf & _
                            "Zip:" & vbTab & postalCode & vbCrLf & _
                            "Coordinates:" & vbTab & "Latitude: " & latitude & "   Longitude: " & longitude & vbCrLf & _
                            "Capital:" & vbTab & capital & vbCrLf & _
                            "Calling Code:" & vbTab & callingCode & vbCrLf & _
                            "EU:" & vbTab & EU & vbCrLf
                    End If
                End If
            Catch ex As Exception

            End Try
            'Record time user was selected so time also comes up on UserInfo.rtf
            Dim dtValue As DateTime = TimeVRT()
            If strIP <> Nothing And strIP <> "0.0.0.0" Then
                ' Putting the caret at the end and writing SelectedText appends without touching
                ' earlier text. SelectionColor set after the newline colors everything inserted
                ' next, so the whole block is red.
                txtAW.SelectionStart = Len(txtAW.Text)
                txtAW.SelectedText = vbCrLf
                txtAW.SelectionColor = Color.Red
                ' Four nearly identical layouts: awcc adds the trial banner, and a non-empty
                ' strCitType adds a URL line between the geo lines and Location. A layout change
                ' must be repeated in all four, in the txtUserInfo copies and in the other IP
                ' path.
                If awcc = False Then
                    If strCitType = Nothing Then
                        ' Layout with no trial banner and no URL line. The geo lines from
                        ' arrGeoString sit between Hostname and Location.
                        txtAW.SelectedText = "********************** USER INFO  (JABB_Lite v" & strThisAWver & ") **********************" & vbCrLf & _
                        "User name:" & vbTab & strUserName & vbCrLf & _
                        "Citizen #:" & vbTab & strCitNum & vbCrLf & _
                        "Using Privs of:" & vbTab & strCurrentPrivsNum & strCurrentPrivsName & vbCrLf & _
                        "Session ID:" & vbTab & sngSessionID & vbCrLf & _
                        "IP:          " & vbTab & strIP & vbCrLf & _
                        "Hostname:" & vbTab & strHostname & vbCrLf & arrGeoString & "Location:" & vbTab & strCurrentLocBegin & " " & strCurrentLocation & vbCrLf
                    Else
                        txtAW.SelectedText = "********************** USER INFO  (JABB_Lite v" & strThisAWver & ") **********************" & vbCrLf & _
                        "User name:" & vbTab & strUserName & vbCrLf & _
                        "Citizen #:" & vbTab & strCitNum & vbCrLf & _
                        "Using Privs of:" & vbTab & strCurrentPrivsNum & strCurrentPrivsName & vbCrLf & _
                        "Session ID:" & vbTab & sngSessionID & vbCrLf & _
                        "IP:          " & vbTab & strIP & vbCrLf & _
                        "Hostname:" & vbTab & strHostname & vbCrLf & arrGeoString & "URL:" & vbTab & strCitType & vbCrLf & _
                        "Location:" & vbTab & strCurrentLocBegin & " " & strCurrentLocation & vbCrLf
                    End If
                Else
                    If strCitType = Nothing Then
                        ' The trial banner goes directly under the header, before the user name.
                        txtAW.SelectedText = "********************** USER INFO  (JABB_Lite v" & strThisAWver & ") **********************" & vbCrLf & _
                            "****Citizen is on Trial****" & vbCrLf & _
                        "User name:" & vbTab & strUserName & vbCrLf & _
                        "Citizen #:" & vbTab & strCitNum & vbCrLf & _
                        "Using Privs of:" & vbTab & strCurrentPrivsNum & strCurrentPrivsName & vbCrLf & _
                        "Session ID:" & vbTab & sngSessionID & vbCrLf & _
                        "IP:          " & vbTab & strIP & vbCrLf & _
                        "Hostname:" & vbTab & strHostname & vbCrLf & arrGeoString & "Location:" & vbTab & strCurrentLocBegin & " " & strCurrentLocation & vbCrLf
                    Else
                        txtAW.SelectedText = "********************** USER INFO  (JABB_Lite v" & strThisAWver & ") **********************" & vbCrLf & _
                            "****Citizen is on Trial****" & vbCrLf & _
                        "User name:" & vbTab & strUserName & vbCrLf & _
                        "Citizen #:" & vbTab & strCitNum & vbCrLf & _
                        "Using Privs of:" & vbTab & strCurrentPrivsNum & strCurrentPrivsName & vbCrLf & _
                        "Session ID:" & vbTab & sngSessionID & vbCrLf & _
                        "IP:          " & vbTab & strIP & vbCrLf & _
                        "Hostname:" & vbTab & strHostname & vbCrLf & arrGeoString & "URL:" & vbTab & strCitType & vbCrLf & _
                        "Location:" & vbTab & strCurrentLocBegin & " " & strCurrentLocation & vbCrLf
                    End If
                End If
                ' Logging appends to UserInfo.rtf by loading the whole file into txtUserInfo,
                ' adding at its end, saving it back and clearing the box. Without the load,
                ' SaveFile would replace the log with just this block.
                If bolLogUserInfo = True Then 'User info
                    If IO.File.Exists(Application.StartupPath & "\Logs\UserInfo.rtf") = True Then txtUserInfo.LoadFile(Application.StartupPath & "\Logs\UserInfo.rtf") 'Loads the RichTextContents into the RichTextBox
                    ' Unlike txtAW, the log block gets no leading blank line before its header.
                    txtUserInfo.SelectionStart = Len(txtUserInfo.Text)
                    txtUserInfo.SelectionColor = Color.Red
                    If awcc = False Then
                        If strCitType = Nothing Then
                            txtUserInfo.SelectedText = "********************** USER INFO  (JABB_Lite v" & strThisAWver & ") **********************" & vbCrLf & _
                             "User name:" & vbTab & strUserName & vbCrLf & _
                             "Citizen #:" & vbTab & strCitNum & vbCrLf & _
                             "Using Privs of:" & vbTab & strCurrentPrivsNum & strCurrentPrivsName & vbCrLf & _
                             "Session ID:" & vbTab & sngSessionID & vbCrLf & _
                             "IP:          " & vbTab & strIP & vbCrLf & _
                             "Hostname:" & vbTab & strHostname & vbCrLf & arrGeoString & "Location:" & vbTab & strCurrentLocBegin & " " & strCurrentLocation & vbCrLf
                        Else
                            txtUserInfo.SelectedText = "********************** USER INFO  (JABB_Lite v" & strThisAWver & ") **********************" & vbCrLf & _
                             "User name:" & vbTab & strUserName & vbCrLf & _
                             "Citizen #:" & vbTab & strCitNum & vbCrLf & _
                             "Using Privs of:" & vbTab & strCurrentPrivsNum & strCurrentPrivsName & vbCrLf & _
                             "Session ID:" & vbTab & sngSessionID & vbCrLf & _
                             "IP:          " & vbTab & strIP & vbCrLf & _
                             "Hostname:" & vbTab & strHostname & vbCrLf & arrGeoString & "URL:" & vbTab & strCitType & vbCrLf & _
                             "Location:" & vbTab & strCurrentLocBegin & " " & strCurrentLocation & vbCrLf
                        End If
                    Else
                        If strCitType = Nothing Then
                            txtUserInfo.SelectedText = "********************** USER INFO  (JABB_Lite v" & strThisAWver & ") **********************" & vbCrLf & _
                                 "****Citizen is on Trial****" & vbCrLf & _
                             "User name:" & vbTab & strUserName & vbCrLf & _
                             "Citizen #:" & vbTab & strCitNum & vbCrLf & _
                             "Using Privs of:" & vbTab & strCurrentPrivsNum & strCurrentPrivsName & vbCrLf & _
                             "Session ID:" & vbTab & sngSessionID & vbCrLf & _
                             "IP:          " & vbTab & strIP & vbCrLf & _
                             "Hostname:" & vbTab & strHostname & vbCrLf & arrGeoString & "Location:" & vbTab & strCurrentLocBegin & " " & strCurrentLocation & vbCrLf
                        Else
                            txtUserInfo.SelectedText = "********************** USER INFO  (JABB_Lite v" & strThisAWver & ") **********************" & vbCrLf & _
                                 "****Citizen is on Trial****" & vbCrLf & _
                             "User name:" & vbTab & strUserName & vbCrLf & _
                             "Citizen #:" & vbTab & strCitNum & vbCrLf & _
                             "Using Privs of:" & vbTab & strCurrentPrivsNum & strCurrentPrivsName & vbCrLf & _
                             "Session ID:" & vbTab & sngSessionID & vbCrLf & _
                             "IP:          " & vbTab & strIP & vbCrLf & _
                             "Hostname:" & vbTab & strHostname & vbCrLf & arrGeoString & "URL:" & vbTab & strCitType & vbCrLf & _
                             "Location:" & vbTab & strCurrentLocBegin & " " & strCurrentLocation & vbCrLf
                        End If
                    End If
                End If
                ' Rights are written to both boxes even when logging is off. txtUserInfo is then
                ' cleared below without being saved, so nothing reaches the file.
                If arrAttributes.Count <> 0 Then
                    txtAW.SelectionColor = Color.Red
                    txtAW.SelectedText = "Rights:" & vbTab
                    txtUserInfo.SelectionColor = Color.Red
                    ' The log uses longer padding than txtAW after "Rights:", and the continuation
                    ' lines below match it.
                    txtUserInfo.SelectedText = "Rights:                 " & vbTab
                    Dim value As Integer
                    ' The first right stays on the "Rights:" line. Later rights start a new line
                    ' with padding and a tab so they line up under the first.
                    For value = 0 To arrAttributes.Count - 1
                        If value = 0 Then
                            txtAW.SelectedText = arrAttributes(value)
                            txtUserInfo.SelectedText = arrAttributes(value)
                        Else
                            Dim strRights As String = CType(arrAttributes(value), String)
                            txtAW.SelectedText = vbCrLf & "             " & vbTab & strRights
                            txtUserInfo.SelectedText = vbCrLf & "                          " & vbTab & strRights
                        End If
                    Next
                    ' Closes the block with the time from TimeVRT, a star rule and a blank line,
                    ' so the next report is visibly separated.
                    txtAW.SelectedText = vbCrLf & "Query Time:" & vbTab & dtValue & " VRT" & vbCrLf & "*****************************************************************************" & vbCrLf & vbCrLf
                    ' A single-line If covers every colon-separated statement after Then, so both
                    ' the closing text and SaveFile run only when logging is on.
                    If bolLogUserInfo = True Then txtUserInfo.SelectedText = vbCrLf & "Query Time:      " & vbTab & dtValue & " VRT" & vbCrLf & "*****************************************************************************" & vbCrLf : txtUserInfo.SaveFile(Application.StartupPath & "\Logs\UserInfo.rtf") 'Saves the RichTextContents into the rich text file
                    ' Clearing runs whether or not logging is on. The next report therefore starts
                    ' from an empty box, or from the file reloaded at the logging step.
                    txtUserInfo.Clear()
                Else
                    txtAW.SelectionColor = Color.Red
                    txtAW.SelectedText = "Query Time:" & vbTab & dtValue & " VRT" & vbCrLf & "*****************************************************************************" & vbCrLf & vbCrLf
                    ' As above, the color change, the closing text and SaveFile all belong to the
                    ' single-line If.
                    If bolLogUserInfo = True Then txtUserInfo.SelectionColor = Color.Red : txtUserInfo.SelectedText = "Query Time:      " & vbTab & dtValue & " VRT" & vbCrLf & "*****************************************************************************" & vbCrLf : txtUserInfo.SaveFile(Application.StartupPath & "\Logs\UserInfo.rtf") 'Saves the RichTextContents into the rich text file
                    txtUserInfo.Clear()
                End If
            Else
                ' Reached when the IP is Nothing, empty or "0.0.0.0". The geo block did not run for such an
                ' IP, so the Country line below prints whatever countryCode and countryName hold,
                ' which here is Nothing.
                txtAW.SelectionStart = Len(txtAW.Text)
                ' As in the other path, a blank line is added to txtAW before the red header.
                txtAW.SelectedText = vbCrLf
                txtAW.SelectionColor = Color.Red
                ' Comparing to "" also matches Nothing, so every IP that reaches this path is
                ' shown as "N/A", and the hostname is forced to "N/A" as well.
                If strIP = "0.0.0.0" Or strIP = "" Then
                    strIP = "N/A"
                    strHostname = "N/A"
                End If
                ' Same four layouts as the first path, with a Country line in place of the geo
                ' lines.
                If awcc = False Then
                    If strCitType = Nothing Then
                        txtAW.SelectedText = "********************** USER INFO  (JABB_Lite v" & strThisAWver & ") **********************" & vbCrLf & _
                            "User name:" & vbTab & strUserName & vbCrLf & _
                        "Citizen #:" & vbTab & strCitNum & vbCrLf & _
                        "Using Privs of:" & vbTab & strCurrentPrivsNum & strCurrentPrivsName & vbCrLf & _
                        "Session ID:" & vbTab & sngSessionID & vbCrLf & _
                        "IP:          " & vbTab & strIP & vbCrLf & _
                        "Hostname:" & vbTab & strHostname & vbCrLf & "Country:" & vbTab & countryCode & " ," & countryName & vbCrLf & "Location:" & vbTab & strCurrentLocBegin & " " & strCurrentLocation & vbCrLf
                    Else
                        txtAW.SelectedText = "********************** USER INFO  (JABB_Lite v" & strThisAWver & ") **********************" & vbCrLf & _
                            "User name:" & vbTab & strUserName & vbCrLf & _
                        "Citizen #:" & vbTab & strCitNum & vbCrLf & _
                        "Using Privs of:" & vbTab & strCurrentPrivsNum & strCurrentPrivsName & vbCrLf & _
                        "Session ID:" & vbTab & sngSessionID & vbCrLf & _
                        "IP:          " & vbTab & strIP & vbCrLf & _
                        "Hostname:" & vbTab & strHostname & vbCrLf & "Country:" & vbTab & countryCode & " ," & countryName & vbCrLf & "URL:" & vbTab & strCitType & vbCrLf & _
                        "Location:" & vbTab & strCurrentLocBegin & " " & strCurrentLocation & vbCrLf
                    End If
                Else
                    If strCitType = Nothing Then
                        txtAW.SelectedText = "********************** USER INFO  (JABB_Lite v" & strThisAWver & ") **********************" & vbCrLf & _
                            "****Citizen is on Trial****" & vbCrLf & _
                        "User name:" & vbTab & strUserName & vbCrLf & _
                        "Citizen #:" & vbTab & strCitNum & vbCrLf & _
                        "Using Privs of:" & vbTab & strCurrentPrivsNum & strCurrentPrivsName & vbCrLf & _
                        "Session ID:" & vbTab & sngSessionID & vbCrLf & _
                        "IP:          " & vbTab & strIP & vbCrLf & _
                        "Hostname:" & vbTab & strHostname & vbCrLf & "Country:" & vbTab & countryCode & " ," & countryName & vbCrLf & "Location:" & vbTab & strCurrentLocBegin & " " & strCurrentLocation & vbCrLf
                    Else
                        txtAW.SelectedText = "********************** USER INFO  (JABB_Lite v" & strThisAWver & ") **********************" & vbCrLf & _
                            "****Citizen is on Trial****" & vbCrLf & _
                        "User name:" & vbTab & strUserName & vbCrLf & _
                        "Citizen #:" & vbTab & strCitNum & vbCrLf & _
                        "Using Privs of:" & vbTab & strCurrentPrivsNum & strCurrentPrivsName & vbCrLf & _
                        "Session ID:" & vbTab & sngSessionID & vbCrLf & _
                        "IP:          " & vbTab & strIP & vbCrLf & _
                        "Hostname:" & vbTab & strHostname & vbCrLf & "Country:" & vbTab & countryCode & " ," & countryName & vbCrLf & "URL:" & vbTab & strCitType & vbCrLf & _
                        "Location:" & vbTab & strCurrentLocBegin & " " & strCurrentLocation & vbCrLf
                    End If
                End If
                ' Same load, append, save and clear cycle on UserInfo.rtf as in the first path.
                If bolLogUserInfo = True Then 'User info
                    If IO.File.Exists(Application.StartupPath & "\Logs\UserInfo.rtf") = True Then txtUserInfo.LoadFile(Application.StartupPath & "\Logs\UserInfo.rtf") 'Loads the RichTextContents into the RichTextBox
                    txtUserInfo.SelectionStart = Len(txtUserInfo.Text)
                    txtUserInfo.SelectionColor = Color.Red
                    If awcc = False Then
                        If strCitType = Nothing Then
                            txtUserInfo.SelectedText = "********************** USER INFO  (JABB_Lite v" & strThisAWver & ") **********************" & vbCrLf & _
                             "User name:" & vbTab & strUserName & vbCrLf & _
                             "Citizen #:" & vbTab & strCitNum & vbCrLf & _
                             "Using Privs of:" & vbTab & strCurrentPrivsNum & strCurrentPrivsName & vbCrLf & _
                             "Session ID:" & vbTab & sngSessionID & vbCrLf & _
                             "IP:          " & vbTab & strIP & vbCrLf & _
                             "Hostname:" & vbTab & strHostname & vbCrLf & "Country:" & vbTab & countryCode & " ," & countryName & vbCrLf & "Location:" & vbTab & strCurrentLocBegin & " " & strCurrentLocation & vbCrLf
                        Else
                            txtUserInfo.SelectedText = "********************** USER INFO  (JABB_Lite v" & strThisAWver & ") **********************" & vbCrLf & _
                             "User name:" & vbTab & strUserName & vbCrLf & _
                             "Citizen #:" & vbTab & strCitNum & vbCrLf & _
                             "Using Privs of:" & vbTab & strCurrentPrivsNum & strCurrentPrivsName & vbCrLf & _
                             "Session ID:" & vbTab & sngSessionID & vbCrLf & _
                             "IP:          " & vbTab & strIP & vbCrLf & _
                             "Hostname:" & vbTab & strHostname & vbCrLf & "Country:" & vbTab & countryCode & " ," & countryName & vbCrLf & "URL:" & vbTab & strCitType & vbCrLf & _
                             "Location:" & vbTab & strCurrentLocBegin & " " & strCurrentLocation & vbCrLf
                        End If
                    Else
                        If strCitType = Nothing Then
                            txtUserInfo.SelectedText = "********************** USER INFO  (JABB_Lite v" & strThisAWver & ") **********************" & vbCrLf & _
                                 "****Citizen is on Trial****" & vbCrLf & _
                             "User name:" & vbTab & strUserName & vbCrLf & _
                             "Citizen #:" & vbTab & strCitNum & vbCrLf & _
                             "Using Privs of:" & vbTab & strCurrentPrivsNum & strCurrentPrivsName & vbCrLf & _
                             "Session ID:" & vbTab & sngSessionID & vbCrLf & _
                             "IP:          " & vbTab & strIP & vbCrLf & _
                             "Hostname:" & vbTab & strHostname & vbCrLf & "Country:" & vbTab & countryCode & " ," & countryName & vbCrLf & "Location:" & vbTab & strCurrentLocBegin & " " & strCurrentLocation & vbCrLf
                        Else
                            txtUserInfo.SelectedText = "********************** USER INFO  (JABB_Lite v" & strThisAWver & ") **********************" & vbCrLf & _
                                 "****Citizen is on Trial****" & vbCrLf & _
                             "User name:" & vbTab & strUserName & vbCrLf & _
                             "Citizen #:" & vbTab & strCitNum & vbCrLf & _
                             "Using Privs of:" & vbTab & strCurrentPrivsNum & strCurrentPrivsName & vbCrLf & _
                             "Session ID:" & vbTab & sngSessionID & vbCrLf & _
                             "IP:          " & vbTab & strIP & vbCrLf & _
                             "Hostname:" & vbTab & strHostname & vbCrLf & "Country:" & vbTab & countryCode & " ," & countryName & vbCrLf & "URL:" & vbTab & strCitType & vbCrLf & _
                             "Location:" & vbTab & strCurrentLocBegin & " " & strCurrentLocation & vbCrLf
                        End If
                    End If
                End If
                ' The rights list and closing lines repeat the first path's output exactly,
                ' including the different padding in the log.
                If arrAttributes.Count <> 0 Then
                    txtAW.SelectionColor = Color.Red
                    txtAW.SelectedText = "Rights:" & vbTab
                    txtUserInfo.SelectionColor = Color.Red
                    txtUserInfo.SelectedText = "Rights:                 " & vbTab
                    Dim value As Integer
                    For value = 0 To arrAttributes.Count - 1
                        If value = 0 Then
                            txtAW.SelectedText = arrAttributes(value)
                            txtUserInfo.SelectedText = arrAttributes(value)
                        Else
                            Dim strRights As String = CType(arrAttributes(value), String)
                            txtAW.SelectedText = vbCrLf & "             " & vbTab & strRights
                            txtUserInfo.SelectedText = vbCrLf & "                          " & vbTab & strRights
                        End If
                    Next
                    txtAW.SelectedText = vbCrLf & "Query Time:" & vbTab & dtValue & " VRT" & vbCrLf & "*****************************************************************************" & vbCrLf & vbCrLf
                    If bolLogUserInfo = True Then txtUserInfo.SelectedText = vbCrLf & "Query Time:      " & vbTab & dtValue & " VRT" & vbCrLf & "*****************************************************************************" & vbCrLf : txtUserInfo.SaveFile(Application.StartupPath & "\Logs\UserInfo.rtf") 'Saves the RichTextContents into the rich text file
                    txtUserInfo.Clear()
                Else
                    txtAW.SelectionColor = Color.Red
                    txtAW.SelectedText = "Query Time:" & vbTab & dtValue & " VRT" & vbCrLf & "*****************************************************************************" & vbCrLf & vbCrLf
                    ' Only runs its save when logging is on; the line below clears the box either
                    ' way.
                    If bolLogUserInfo = True Then txtUserInfo.SelectionColor = Color.Red : txtUserInfo.SelectedText = "Query Time:      " & vbTab & dtValue & " VRT" & vbCrLf & "*****************************************************************************" & vbCrLf : txtUserInfo.SaveFile(Application.StartupPath & "\Logs\UserInfo.rtf") 'Saves the RichTextContents into the rich text file
                    txtUserInfo.Clear()
                End If
            End If
            ' Runs after either path. An exception thrown earlier in the method skips it.
            UserInfoSize()
        Catch ex As InstanceAttributeException
            ' Only InstanceAttributeException is caught here, and its message is shown in a
            ' message box. Other exceptions, such as a failed CInt, leave the handler uncaught.
            MsgBox(CType(ex, SDKWrapperException(Of InstanceAttributeException)).Message)
        End Try
    End Sub

End Class
