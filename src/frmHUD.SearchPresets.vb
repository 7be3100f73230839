' Loads a named HUD layout from a pipe-delimited text file beside the executable and pushes its
' values into the form's controls. SearchPresets reads the file line by line, keeps lines whose
' first field equals the preset chosen in cboPreset, and assigns the fields by fixed position to
' ten numbered HUD groups plus the Show group. A complete record holds 140 fields: the name,
' thirteen per group, then nine for the Show group. Errors go to Error_Log.txt through WriteLog,
' and once the file is open the reader is closed before the method returns, on success and in each
' Catch.
Imports System.IO

Partial Public Class frmHUD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The form's controls are the only output. When several lines carry the selected name, they
    ''' are applied in file order, so the controls end with the last one's values.
    ''' </summary>
    Public Sub SearchPresets()
        ' Declared outside the Try as Nothing so the outer Catch can tell whether the file was
        ' ever opened.
        Dim DataReader As StreamReader = Nothing
        Try
            ' A missing file is reported to the user rather than logged, and the method returns
            ' before any reader exists.
            If File.Exists(Application.StartupPath & "\HUD-Presets.txt") = False Then
                MsgBox("No presets saved")
                Exit Sub
            Else
                ' The True argument lets the reader detect the encoding from a byte order mark.
                DataReader = New StreamReader(Application.StartupPath & "\HUD-Presets.txt", True)

                ' Holds the split field arrays of every candidate line found so far; it grows
                ' across the whole read and is never cleared.
                Dim PresetList As New ArrayList

                ' Typed Object because it holds a String while reading and a String array inside
                ' the For Each below, relying on late binding for StartsWith, Split and indexing.
                Dim strLine As Object
                Do
                    strLine = DataReader.ReadLine()
                    If (strLine IsNot Nothing) Then
                        ' The prefix test only narrows candidates: with a preset named "Day", a
                        ' line beginning "Daytime|" passes here, and the exact comparison of field
                        ' 0 below rejects it.
                        If strLine.StartsWith(cboPreset.SelectedItem) Then
                            ' Element 0 is the preset name and the settings start at element 1; a
                            ' field that itself contains a pipe shifts every later index.
                            PresetList.Add(strLine.Split("|"))

                            ' strLine is reused as the loop variable, so afterwards it holds the
                            ' last array, which is not Nothing, and the Do loop keeps reading.
                            ' Each new candidate re-walks all earlier entries, so earlier matches
                            ' are applied again before the newest one.
                            For Each strLine In PresetList

                                'Find our controls and set them
                                If strLine(0) = cboPreset.SelectedItem Then
                                    ' HUD group n (1 to 10) occupies thirteen fields from index 1
                                    ' + 13 × (n − 1): anchor, open flag, picture, height, width,
                                    ' transparency, OffsetUD, OffsetRL, flash flag, coords, warp
                                    ' flag, back colour, z-order. For example group 4 starts at 1
                                    ' + 39 = 40 and ends at 52.
                                    Try
                                        cboAnchor1.SelectedItem = strLine(1)
                                        ' Assigning a String to Checked uses late-bound
                                        ' conversion, so the field must read as a Boolean such as
                                        ' "True" or "False"; other text throws and lands in the
                                        ' general Catch below.
                                        chkOpen1.Checked = strLine(2)
                                        txtPicHUD1.Text = strLine(3)
                                        txtPicHUDHeight1.Text = strLine(4)
                                        txtPicHUDWidth1.Text = strLine(5)
                                        ' The trackbar throws if the number lies outside its
                                        ' Minimum to Maximum range; the label is filled from Value
                                        ' afterwards so it matches the trackbar rather than the
                                        ' raw text.
                                        trkTranspHUD1.Value = strLine(6)
                                        lblTransp1.Text = trkTranspHUD1.Value & "%"
                                        txtPicHUDOffsetUD1.Text = strLine(7)
                                        txtPicHUDOffsetRL1.Text = strLine(8)
                                        chkFlashPic1.Checked = strLine(9)
                                        txtPicHUDcoords1.Text = strLine(10)
                                        chkWarpPic1.Checked = strLine(11)
                                        ' With one argument only the integer overload of FromArgb
                                        ' applies, so the field is converted to an Integer and
                                        ' read as one packed ARGB value.
                                        btnBackColor1.BackColor = Color.FromArgb(strLine(12))
                                        txtZorder1.Text = strLine(13)

                                        ' Group 2 repeats the thirteen-field pattern from index
                                        ' 14; groups 3 to 10 follow in steps of thirteen, ending
                                        ' at index 130.
                                        cboAnchor2.SelectedItem = strLine(14)
                                        chkOpen2.Checked = strLine(15)
                                        txtPicHUD2.Text = strLine(16)
                                        txtPicHUDHeight2.Text = strLine(17)
                                        txtPicHUDWidth2.Text = strLine(18)
                                        trkTranspHUD2.Value = strLine(19)
                                        lblTransp2.Text = trkTranspHUD2.Value & "%"
                                        txtPicHUDOffsetUD2.Text = strLine(20)
                                        txtPicHUDOffsetRL2.Text = strLine(21)
                                        chkFlashPic2.Checked = strLine(22)
                                        txtPicHUDcoords2.Text = strLine(23)
                                        chkWarpPic2.Checked = strLine(24)
                                        btnBackColor2.BackColor = Color.FromArgb(strLine(25))
                                        txtZorder2.Text = strLine(26)

                                        cboAnchor3.SelectedItem = strLine(27)
                                        chkOpen3.Checked = strLine(28)
                                        txtPicHUD3.Text = strLine(29)
                                        txtPicHUDHeight3.Text = strLine(30)
                                        txtPicHUDWidth3.Text = strLine(31)
                                        trkTranspHUD3.Value = strLine(32)
                                        lblTransp3.Text = trkTranspHUD3.Value & "%"
                                        txtPicHUDOffsetUD3.Text = strLine(33)
                                        txtPicHUDOffsetRL3.Text = strLine(34)
                                        chkFlashPic3.Checked = strLine(35)
                                        txtPicHUDcoords3.Text = strLine(36)
                                        chkWarpPic3.Checked = strLine(37)
                                        btnBackColor3.BackColor = Color.FromArgb(strLine(38))
                                        txtZorder3.Text = strLine(39)

                                        cboAnchor4.SelectedItem = strLine(40)
                                        chkOpen4.Checked = strLine(41)
                                        txtPicHUD4.Text = strLine(42)
                                        txtPicHUDHeight4.Text = strLine(43)
                                        txtPicHUDWidth4.Text = strLine(44)
                                        trkTranspHUD4.Value = strLine(45)
                                        lblTransp4.Text = trkTranspHUD4.Value & "%"
                                        txtPicHUDOffsetUD4.Text = strLine(46)
                                        txtPicHUDOffsetRL4.Text = strLine(47)
                                        chkFlashPic4.Checked = strLine(48)
                                        txtPicHUDcoords4.Text = strLine(49)
                                        chkWarpPic4.Checked = strLine(50)
                                        btnBackColor4.BackColor = Color.FromArgb(strLine(51))
                                        txtZorder4.Text = strLine(52)

                                        cboAnchor5.SelectedItem = strLine(53)
                                        chkOpen5.Checked = strLine(54)
                                        txtPicHUD5.Text = strLine(55)
                                        txtPicHUDHeight5.Text = strLine(56)
                                        txtPicHUDWidth5.Text = strLine(57)
                                        trkTranspHUD5.Value = strLine(58)
                                        lblTransp5.Text = trkTranspHUD5.Value & "%"
                                        txtPicHUDOffsetUD5.Text = strLine(59)
                                        txtPicHUDOffsetRL5.Text = strLine(60)
                                        chkFlashPic5.Checked = strLine(61)
                                        txtPicHUDcoords5.Text = strLine(62)
                                        chkWarpPic5.Checked = strLine(63)
                                        btnBackColor5.BackColor = Color.FromArgb(strLine(64))
                                        txtZorder5.Text = strLine(65)

                                        cboAnchor6.SelectedItem = strLine(66)
                                        chkOpen6.Checked = strLine(67)
                                        txtPicHUD6.Text = strLine(68)
                                        txtPicHUDHeight6.Text = strLine(69)
                                        txtPicHUDWidth6.Text = strLine(70)
                                        trkTranspHUD6.Value = strLine(71)
                                        lblTransp6.Text = trkTranspHUD6.Value & "%"
                                        txtPicHUDOffsetUD6.Text = strLine(72)
                                        txtPicHUDOffsetRL6.Text = strLine(73)
                                        chkFlashPic6.Checked = strLine(74)
                                        txtPicHUDcoords6.Text = strLine(75)
                                        chkWarpPic6.Checked = strLine(76)
                                        btnBackColor6.BackColor = Color.FromArgb(strLine(77))
                                        txtZorder6.Text = strLine(78)

                                        cboAnchor7.SelectedItem = strLine(79)
                                        chkOpen7.Checked = strLine(80)
                                        txtPicHUD7.Text = strLine(81)
                                        txtPicHUDHeight7.Text = strLine(82)
                                        txtPicHUDWidth7.Text = strLine(83)
                                        trkTranspHUD7.Value = strLine(84)
                                        lblTransp7.Text = trkTranspHUD7.Value & "%"
                                        txtPicHUDOffsetUD7.Text = strLine(85)
                                        txtPicHUDOffsetRL7.Text = strLine(86)
                                        chkFlashPic7.Checked = strLine(87)
                                        txtPicHUDcoords7.Text = strLine(88)
                                        chkWarpPic7.Checked = strLine(89)
                                        btnBackColor7.BackColor = Color.FromArgb(strLine(90))
                                        txtZorder7.Text = strLine(91)

                                        cboAnchor8.SelectedItem = strLine(92)
                                        chkOpen8.Checked = strLine(93)
                                        txtPicHUD8.Text = strLine(94)
                                        txtPicHUDHeight8.Text = strLine(95)
                                        txtPicHUDWidth8.Text = strLine(96)
                                        trkTranspHUD8.Value = strLine(97)
                                        lblTransp8.Text = trkTranspHUD8.Value & "%"
                                        txtPicHUDOffsetUD8.Text = strLine(98)
                                        txtPicHUDOffsetRL8.Text = strLine(99)
                                        chkFlashPic8.Checked = strLine(100)
                                        txtPicHUDcoords8.Text = strLine(101)
                                        chkWarpPic8.Checked = strLine(102)
                                        btnBackColor8.BackColor = Color.FromArgb(strLine(103))
                                        txtZorder8.Text = strLine(104)

                                        cboAnchor9.SelectedItem = strLine(105)
                                        chkOpen9.Checked = strLine(106)
                                        txtPicHUD9.Text = strLine(107)
                                        txtPicHUDHeight9.Text = strLine(108)
                                        txtPicHUDWidth9.Text = strLine(109)
                                        trkTranspHUD9.Value = strLine(110)
                                        lblTransp9.Text = trkTranspHUD9.Value & "%"
                                        txtPicHUDOffsetUD9.Text = strLine(111)
                                        txtPicHUDOffsetRL9.Text = strLine(112)
                                        chkFlashPic9.Checked = strLine(113)
                                        txtPicHUDcoords9.Text = strLine(114)
                                        chkWarpPic9.Checked = strLine(115)
                                        btnBackColor9.BackColor = Color.FromArgb(strLine(116))
                                        txtZorder9.Text = strLine(117)

                                        cboAnchor10.SelectedItem = strLine(118)
                                        chkOpen10.Checked = strLine(119)
                                        txtPicHUD10.Text = strLine(120)
                                        txtPicHUDHeight10.Text = strLine(121)
                                        txtPicHUDWidth10.Text = strLine(122)
                                        trkTranspHUD10.Value = strLine(123)
                                        lblTransp10.Text = trkTranspHUD10.Value & "%"
                                        txtPicHUDOffsetUD10.Text = strLine(124)
                                        txtPicHUDOffsetRL10.Text = strLine(125)
                                        chkFlashPic10.Checked = strLine(126)
                                        txtPicHUDcoords10.Text = strLine(127)
                                        chkWarpPic10.Checked = strLine(128)
                                        btnBackColor10.BackColor = Color.FromArgb(strLine(129))
                                        txtZorder10.Text = strLine(130)

                                        ' The nine Show fields at indices 131 to 139 use their own
                                        ' order: anchor, picture, flash flag, height, width, both
                                        ' offsets, back colour, then transparency.
                                        cboAnchorOpen.SelectedItem = strLine(131)
                                        txtPicHUDShow.Text = strLine(132)
                                        chkPicHUDShowFlash.Checked = strLine(133)
                                        txtPicHUDOpenH.Text = strLine(134)
                                        txtPicHUDOpenW.Text = strLine(135)
                                        txtPicHUDOpenOffsetUD.Text = strLine(136)
                                        txtPicHUDOpenOffsetRL.Text = strLine(137)
                                        btnBackColorShow.BackColor = Color.FromArgb(strLine(138))
                                        ' Index 139 is the last field of a full record; if it is
                                        ' missing, every other Show control has already been set
                                        ' before the exception.
                                        trkTranspHUDShow.Value = strLine(139)
                                        lblTranspShow.Text = trkTranspHUDShow.Value & "%"

                                    Catch ex As IndexOutOfRangeException
                                        ' Raised when a record has fewer than 140 fields. Controls
                                        ' assigned before the missing index keep their new values,
                                        ' so the form can show a mix of old and preset settings.
                                        MsgBox("Wrong number if fields in this preset!" & vbNewLine & "Please delete this preset and create a new one", MsgBoxStyle.Critical, "Error!")
                                        WriteLog("Error_Log.txt", "PresetSearch - " & ex.Message)
                                        ' Closing and returning here ends the read, so later lines
                                        ' with the same name are not tried.
                                        DataReader.Close()
                                        Exit Sub
                                    Catch ex As Exception
                                        ' Covers conversion failures such as non-Boolean text for
                                        ' a check box, a non-numeric colour or a transparency
                                        ' outside the trackbar range; the user sees only the
                                        ' exception message.
                                        MsgBox(ex.Message)
                                        WriteLog("Error_Log.txt", "PresetSearch - " & ex.Message)
                                        DataReader.Close()
                                        Exit Sub
                                    End Try
                                End If
                            Next
                        End If
                    End If
                Loop While strLine IsNot Nothing
                DataReader.Close()
            End If
        Catch ex As Exception
            ' Reached by failures outside the per-record Try, such as opening or reading the file;
            ' these are logged but not shown to the user.
            WriteLog("Error_Log.txt", "PresetSearch - " & ex.Message)
            ' DataReader is still Nothing if the StreamReader constructor threw, and the check
            ' keeps the handler from raising a second exception.
            If DataReader IsNot Nothing Then DataReader.Close()

            Exit Sub
        End Try
    End Sub

End Class
