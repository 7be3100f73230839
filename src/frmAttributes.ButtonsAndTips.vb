' Drives the form's edit mode, hover help and colour pickers. The shared flag ct is the switch:
' btnChange sets it and shows the Ok/Cancel/Update buttons, btnCancel clears it and reloads, and
' every colour-swatch click handler does nothing unless it is True. Each colour is kept as three
' label texts holding red, green and blue. A swatch click reads that triple into the shared
' ColorDialog1, and on OK writes the picked colour back to the labels and the swatch's BackColor.
' btnOk runs btnUpdate's handler and then closes the form.
Imports System.IO
Imports AutoUpdate
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Collections.Generic
Imports System.Threading

Partial Public Class frmAttributes
    Inherits System.Windows.Forms.Form

    'buttons
    Private Sub btnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click
        ' Sets the edit-mode flag first. From here on, a click on any colour swatch below opens
        ' the picker instead of being ignored.
        ct = True
        ' EnableRights and GetAttributes are also called by btnCancel, there with DisableRights
        ' and after ct is cleared. The two buttons share the reload step and differ in the flag
        ' and the rights call.
        EnableRights()
        GetAttributes()
        ' Swaps the button set so only the edit-mode actions (Ok, Cancel, Update) are offered.
        ' btnCancel reverses exactly these four visibility changes.
        btnChange.Visible = False
        btnOk.Visible = True
        btnCancel.Visible = True
        btnUpdate.Visible = True
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' PerformClick raises btnUpdate's Click event and runs its handler to completion before
        ' Close runs. So Ok means "update, then close". PerformClick only fires when the button
        ' can be selected. That holds here because btnChange made btnUpdate visible together with
        ' btnOk.
        btnUpdate.PerformClick()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cleared before anything else so swatch clicks stop opening the colour picker as soon as
        ' editing is abandoned.
        ct = False
        DisableRights()
        ' Only the cancel path resets this flag before calling GetAttributes. btnChange calls
        ' GetAttributes with the flag left as it is.
        bol_LoadedAttributes = False
        GetAttributes()
        btnChange.Visible = True
        btnOk.Visible = False
        btnCancel.Visible = False
        btnUpdate.Visible = False
        ' These two upload buttons are hidden here as well, on top of reversing the four buttons
        ' btnChange toggled.
        btnUploadSavedSetting.Visible = False
        btnUploadHelp.Visible = False
        ' Puts the form background back to the standard system control colour.
        Me.BackColor = Color.FromKnownColor(KnownColor.Control)
    End Sub

    'tooltips

    Private Sub Label7_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label7.MouseHover
        ' The first hover builds a balloon ToolTip with an info icon, kept for later hovers. Delays are in milliseconds: the
        ' tip appears after 0.5 s, stays up for 10 s, and takes 50 ms to show when the pointer
        ' moves on to another tipped control. ShowAlways lets it appear even when the form is not
        ' the active window. Every label hover handler below uses these same settings; only the
        ' title and text differ.
        Static iphelp As New ToolTip
        ' One With block sets all balloon options on each hover. The same values are reapplied
        ' every time, so a later hover changes nothing but refreshes them.
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Keywords"
        End With
        ' SetToolTip binds this text to Label7 inside the handler's own ToolTip. Later hovers
        ' replace it with the identical string.
        iphelp.SetToolTip(Label7, "List of keywords to be checked by a bot that builds a database for the browser search tab")
    End Sub

    Private Sub Label8_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label8.MouseHover
        ' Static keeps this ToolTip alive between calls, separately for each form instance. It is
        ' a different object from the one in Label7's handler, which is what lets each label carry
        ' its own title.
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Botmenu URL"
        End With
        ' Each label is registered only with its own handler's ToolTip, so no ToolTip instance
        ' holds more than one label.
        iphelp.SetToolTip(Label8, "Link to a control menu that users will see when right-clicking bots that support it")
    End Sub

    Private Sub Label6_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.MouseHover
        ' Like every handler here, the ToolTip is created lazily on the first hover over this
        ' label. A label never hovered never gets one.
        Static iphelp As New ToolTip

        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Entry Point / Landing Zone"
        End With
        ' The tip text is a fixed string. Nothing on the form's current values feeds into it.
        iphelp.SetToolTip(Label6, "Default location for new users to start out at when entering the world")
    End Sub

    Private Sub Label37_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label37.MouseHover
        Static iphelp As New ToolTip

        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Custom Avatars"
        End With
        ' Registers the custom-avatar help on Label37. The title above is set on the same
        ' instance, so the balloon shows title and text together.
        iphelp.SetToolTip(Label37, "Show if Citizens, Tourists or Bots can use CAV's")
    End Sub

    Private Sub Label41_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label41.MouseHover
        Static iphelp As New ToolTip

        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "CAV object path"
        End With
        ' Help for the CAV object path label. It follows the same single-label, single-ToolTip
        ' pattern.
        iphelp.SetToolTip(Label41, "Object path used for custom world avatars")
    End Sub

    Private Sub Label44_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label44.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "World Size"
        End With
        ' The help text is plain; cell counting from 0N 0W is only described here, not computed
        ' anywhere in this handler.
        iphelp.SetToolTip(Label44, "Size (i.e. maximum buildable area) of a world in cells from 0N 0W")
    End Sub

    Private Sub Label9_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label9.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Object Refresh"
        End With
        ' vbNewLine splits the balloon into two paragraphs. The 10-second AutoPopDelay applies
        ' regardless of how long the text is.
        iphelp.SetToolTip(Label9, "This is how long it takes (in minutes) for a file on the Object Path to expire" & vbNewLine & "After a file expires, the next time a user visits the world, their browser will check the web site to see if the file has changed, and then download the file again if it has")
    End Sub

    Private Sub Label10_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Restricted Radius"
        End With
        ' A doubled quote inside a VB string literal yields one literal quote. The balloon
        ' therefore shows "Ground Zero" in quotes.
        iphelp.SetToolTip(Label10, "The amount of meters from 0N 0W (""Ground Zero"") where users are allowed to build")
    End Sub

    Private Sub Label12_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label12.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Maximum Light Radius"
        End With
        ' Hover help for the light-radius limit. Only the title and text differ from the handlers
        ' above.
        iphelp.SetToolTip(Label12, "Maximum radius of light commands (Any lights with a bigger radius will be clipped at the limit)")
    End Sub

    Private Sub Label17_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label17.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Minimum Visibility"
        End With
        ' The text refers to the browser's own settings path. It is shown as-is and not linked to
        ' anything.
        iphelp.SetToolTip(Label17, "The Active Worlds Browser will always display objects at least this far away in the world regardless of its settings (Options/Settings/Performance/Visibility)")
    End Sub

    Private Sub Label11_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label11.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Avatar Refresh Rate"
        End With
        ' Describes the avatar refresh rate field; no value from the form is inserted.
        iphelp.SetToolTip(Label11, "This shows how often avatar updates are sent to the clients")
    End Sub

    Private Sub Label13_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label13.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Empty Mover Reset Timeout"
        End With
        ' Help for the empty-mover timeout. It pairs with Label14's handler, which covers movers
        ' still in use.
        iphelp.SetToolTip(Label13, "Number of seconds before movers that are no longer in use will be reset to their original position")
    End Sub

    Private Sub Label14_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label14.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Used Mover Reset Timeout"
        End With
        ' Counterpart of Label13's tip, with the same units (seconds) stated in the text.
        iphelp.SetToolTip(Label14, "Number of seconds before motionless movers that are in use will be reset to their original position")
    End Sub

    Private Sub Label39_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label39.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Camera Zoom"
        End With
        ' The default of 100% appears only as help text; this handler sets nothing on the form.
        iphelp.SetToolTip(Label39, "Default is 100%. Lower values will produce a wide-angle lens, while higher values will produce a zoom effect")
    End Sub

    Private Sub Label40_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label40.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "CAV Object Refresh"
        End With
        ' CAV cache refresh help, in minutes. It mirrors Label9's object refresh tip for CAV
        ' assets.
        iphelp.SetToolTip(Label40, "This is how often, in minutes, browsers will look for updated versions of CAV assets stored in cache")
    End Sub

    Private Sub Label18_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label18.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            ' Single quotes need no escaping in a VB string. The title shows them literally around
            ' the command text.
            .ToolTipTitle = "'create url/media/web'"
        End With
        ' The doubled quotes again produce literal quotation marks around the command name in the
        ' balloon.
        iphelp.SetToolTip(Label18, "This shows if the use of ""create url/media/web"" in the action field of objects are allowed")
    End Sub

    Private Sub Label32_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label32.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Multiple media"
        End With
        ' Two sentences joined with vbNewLine so the "disabled" case appears on its own line.
        iphelp.SetToolTip(Label32, "This tells if simultaneous playback of multiple media streams are allowed or not" & vbNewLine & "If it's disabled then users can only play one media stream at a time")
    End Sub

    Private Sub Label26_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label26.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Always show names"
        End With
        ' Hover help for the always-show-names option.
        iphelp.SetToolTip(Label26, "If this is enabled the browser will show the names of avatars regardless of if they have spoken yet")
    End Sub

    Private Sub Label27_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label27.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Avatar collision"
        End With
        ' Hover help for the avatar collision option.
        iphelp.SetToolTip(Label27, "If this is enabled it make avatars collide with each other instead of passing through")
    End Sub

    Private Sub Label28_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label28.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "3-axis object rotation"
        End With
        ' The second line explains the disabled case. Long texts like this rely on the balloon
        ' wrapping them automatically.
        iphelp.SetToolTip(Label28, "If this is enabled it will allow rotation of objects around all three axes when building: tilt around the x-axis, yaw around the y-axis, roll around the z-axis" & vbNewLine & "If it's disabled then the values of tilt and roll are ignored and will be reset to 0 when adding or changing objects")

    End Sub

    Private Sub Label29_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label29.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Avatar list"
        End With
        ' Doubled quotes render the menu name "Avatar" in quotation marks.
        iphelp.SetToolTip(Label29, "If this is disabled then it will keep users in the world from using the ""Avatar"" menu to change their avatar")
    End Sub

    Private Sub Label31_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label31.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Browser referer"
        End With
        ' Hover help for the browser referer option.
        iphelp.SetToolTip(Label31, "If this is enabled then the Active Worlds Browser identifies itself to web servers according to HTTP standards")
    End Sub

    Private Sub Label33_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label33.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Sending bump events"

        End With
        ' The ToolTip is given two paragraphs. The second one states the network-traffic trade-off
        ' of bump events.
        iphelp.SetToolTip(Label33, "Enable bots to receive bump events" & vbNewLine & "If this is enabled then bots can see if somebody bumps an object with a bump command and take action accordingly. This has the downside that it can generate a lot of of network traffic")
    End Sub

    Private Sub Label34_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label34.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Global (sync) events"
        End With
        ' The identifier AW_OBJECT_SYNC is shown to the user verbatim as part of the help text.
        iphelp.SetToolTip(Label34, "Enables the use of 'global' parameter for build commands" & vbNewLine & "If this is enabled then builds can use global actions that are visible for all when they are happen. This also makes it possible for bots to use AW_OBJECT_SYNC")
    End Sub

    Private Sub Label35_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label35.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Chat URL clicks"
        End With
        ' Help for the chat URL click option, worded for its disabled state.
        iphelp.SetToolTip(Label35, "If this is disabled then URLs posted in chat can't be opened in an Active Worlds Browser by clicking them")
    End Sub

    Private Sub Label182_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label182.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Shadows"
        End With
        ' Help for the shadows option, worded for its disabled state.
        iphelp.SetToolTip(Label182, "If this is disabled then objects and avatars will not throw shadows")
    End Sub

    Private Sub Label51_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label51.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Camera collision"
        End With
        ' The string ends with a trailing space, which the balloon displays as-is.
        iphelp.SetToolTip(Label51, "If this is enabled then objects can block camera views. This prevents users from seeing behind walls using the third person camera. ")
    End Sub

    Private Sub Label56_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label56.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Gravity"
        End With
        ' Gravity help; the stated default of 1.00 is text only and not checked against the field.
        iphelp.SetToolTip(Label56, "Default is 1.00. This can be used to adjust the intensity of gravitational attraction in the world, or even reverse its pull. The effect of gravity is on only if there is a ground object or terrain")
    End Sub

    Private Sub Label60_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label60.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Friction"
        End With
        ' Friction help; the stated default of 1.00 is text only and not checked against the
        ' field.
        iphelp.SetToolTip(Label60, "Default is 1.00. This controls how much users are slowed down as a result of friction against an object, the ground, or the air")
    End Sub

    Private Sub Label64_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label64.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Slope Sliding"
        End With
        ' General slope-sliding switch. The min and max angle tips (Label59, Label63) describe its
        ' two thresholds.
        iphelp.SetToolTip(Label64, "If this is enabled then users will slide on slopes and hills; and climbing up can also be prevented")
    End Sub

    Private Sub Label59_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label59.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Slope Slide Min Angle"
        End With
        ' Lower threshold: slopes steeper than this angle make users slide. Its default is given
        ' as 0.00 degrees.
        iphelp.SetToolTip(Label59, "Default 0.00 degrees. This specifies the minimum angle above which users will begin to slide downhill. Making this a low number will make it so that even the slightest incline will cause users to slide back downhill")
    End Sub

    Private Sub Label63_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label63.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Slope Slide Max Angle"
        End With
        ' Upper threshold: slopes steeper than this angle can't be climbed. Its default is given
        ' as 90.00 degrees, and the text is split over two lines.
        iphelp.SetToolTip(Label63, "Default 90.00 degrees. This specifies the maximum angle for steepness of a slope above which users cannot climb up anymore" & vbNewLine & "They would only be able to jump up or step over onto other objects. Making this a low number will make it so that even the slightest incline will be un-climbable")
    End Sub

    Private Sub Label61_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label61.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Ground Objects Repeat"
        End With
        ' The longest tip, with three paragraphs separated by vbNewLine, covering the enabled and
        ' disabled behaviour. Doubled quotes render "infinite" and "Ground Zero" in quotes.
        iphelp.SetToolTip(Label61, "Repeat the ground object in every direction" & vbNewLine & "If it's enabled then the browser will automatically reposition the ground object every 60 meters as you move, so that it remains underneath you at all times. This creates the illusion of an ""infinite"" ground, which is particularly useful in larger worlds" & vbNewLine & "If it's disabled then the ground object is always centered at 0N 0W (""Ground Zero"") regardless of where you are currently standing in the world")
    End Sub

    Private Sub Label70_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label70.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Terrain Surface Ambient"
        End With
        ' States the valid range 0.00 to 1.00 for the ambient reflectance field. The range is only
        ' described, not enforced here.
        iphelp.SetToolTip(Label70, "This value controls how much ambient lighting the terrain surface will reflect" & vbNewLine & "Values range from 0.00 which reflects no ambient light, to 1.00 which reflects all ambient light")
    End Sub

    Private Sub Label67_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label67.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Terrain Surface Diffuse"
        End With
        ' Same 0.00 to 1.00 range description, here for directional light.
        iphelp.SetToolTip(Label67, "This value control how much directional lighting the terrain surface will reflect" & vbNewLine & "Values range from 0.00 which reflects none of the world's directional light, to 1.00 which reflects all of the world's directional light")
    End Sub

    Private Sub Label71_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label71.MouseHover
        Static iphelp As New ToolTip
        With iphelp
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Fog Tinting"
        End With
        ' Last hover handler; it uses the same fixed settings as every label tip above.
        iphelp.SetToolTip(Label71, "If this is enabled then it will tint the view in a world according to the fog color. This will make the fog seem thicker")
    End Sub

    'colors
    Private Sub txtFogColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFogColor.Click
        ' The picker opens only in edit mode, that is, after btnChange and before btnCancel.
        ' Outside it the click is ignored and the swatch stays as it is.
        If ct = True Then

            ' FromArgb with three arguments builds an opaque colour (alpha 255) from red, green
            ' and blue. The label texts are converted to Integer implicitly. Text that is not a
            ' number throws InvalidCastException, and a value outside 0 to 255 throws
            ' ArgumentException. Either way the dialog never opens. Example: labels "128", "128",
            ' "128" preselect mid grey.
            ColorDialog1.Color = Color.FromArgb(lblFogColorR.Text, lblFogColorG.Text, lblFogColorB.Text)

            ' If the dialog is cancelled, neither the swatch nor the labels change, so the stored
            ' triple stays as it was.
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                ' The swatch only shows the colour. The labels below hold the values that the next
                ' click reads back.
                txtFogColor.BackColor = ColorDialog1.Color
                ' Color.R, G and B are Bytes and become decimal strings when assigned to Text. For
                ' example, a picked colour of 255, 165, 0 leaves the labels showing "255", "165"
                ' and "0". Alpha is not stored.
                lblFogColorR.Text = ColorDialog1.Color.R
                lblFogColorG.Text = ColorDialog1.Color.G
                lblFogColorB.Text = ColorDialog1.Color.B
            End If
        End If
    End Sub

    Private Sub txtAmbiLight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAmbiLight.Click
        If ct = True Then

            ' ColorDialog1 is shared by every swatch. Because each handler sets its Color from its
            ' own labels first, the previous handler's choice never carries over. ShowDialog is
            ' modal, so only one picker can be open at a time.
            ColorDialog1.Color = Color.FromArgb(lblAmbientLightR.Text, lblAmbientLightG.Text, lblAmbientLightB.Text)

            If ColorDialog1.ShowDialog = DialogResult.OK Then
                txtAmbiLight.BackColor = ColorDialog1.Color
                ' Writes the ambient light triple. The label order red, green, blue must stay
                ' matched to FromArgb's red, green, blue argument order above, or the channels
                ' would swap on the next open.
                lblAmbientLightR.Text = ColorDialog1.Color.R
                lblAmbientLightG.Text = ColorDialog1.Color.G
                lblAmbientLightB.Text = ColorDialog1.Color.B
            End If
        End If
    End Sub

    Private Sub txtDirectLight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDirectLight.Click
        If ct = True Then

            ' Preselects the current directional light colour. For example, labels "255", "255",
            ' "255" open the dialog on white.
            ColorDialog1.Color = Color.FromArgb(lblDirLightR.Text, lblDirLightG.Text, lblDirLightB.Text)

            If ColorDialog1.ShowDialog = DialogResult.OK Then
                txtDirectLight.BackColor = ColorDialog1.Color
                ' Updates the directional light triple so a reopened picker starts from the colour
                ' just chosen.
                lblDirLightR.Text = ColorDialog1.Color.R
                lblDirLightG.Text = ColorDialog1.Color.G
                lblDirLightB.Text = ColorDialog1.Color.B
            End If
        End If
    End Sub

    Private Sub txtAlternateColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAlternateColor.Click
        If ct = True Then

            ' Alternate colour swatch. It follows the same read-pick-write cycle, with its triple
            ' kept in the lblAltSource labels.
            ColorDialog1.Color = Color.FromArgb(lblAltSourceR.Text, lblAltSourceG.Text, lblAltSourceB.Text)

            If ColorDialog1.ShowDialog = DialogResult.OK Then
                txtAlternateColor.BackColor = ColorDialog1.Color
                ' Only the labels are written back. The rest of the form picks up the new value
                ' only through code that reads these labels.
                lblAltSourceR.Text = ColorDialog1.Color.R
                lblAltSourceG.Text = ColorDialog1.Color.G
                lblAltSourceB.Text = ColorDialog1.Color.B
            End If
        End If
    End Sub

    Private Sub txtWaterColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWaterColor.Click
        If ct = True Then

            ' Water colour triple. For example, a label holding "300" makes FromArgb throw before
            ' the dialog appears.
            ColorDialog1.Color = Color.FromArgb(lblWaterR.Text, lblWaterG.Text, lblWaterB.Text)

            If ColorDialog1.ShowDialog = DialogResult.OK Then
                txtWaterColor.BackColor = ColorDialog1.Color
                ' Stores the water colour channels as text, one label per channel.
                lblWaterR.Text = ColorDialog1.Color.R
                lblWaterG.Text = ColorDialog1.Color.G
                lblWaterB.Text = ColorDialog1.Color.B
            End If
        End If
    End Sub

    Private Sub txtSkyNorth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSkyNorth.Click
        If ct = True Then

            ' Each sky direction has its own swatch and label triple; this one is north. The
            ' handlers differ only in which controls they name.
            ColorDialog1.Color = Color.FromArgb(lblSkyNorthR.Text, lblSkyNorthG.Text, lblSkyNorthB.Text)

            If ColorDialog1.ShowDialog = DialogResult.OK Then
                txtSkyNorth.BackColor = ColorDialog1.Color
                ' Stores the north sky colour; the other sky directions are untouched.
                lblSkyNorthR.Text = ColorDialog1.Color.R
                lblSkyNorthG.Text = ColorDialog1.Color.G
                lblSkyNorthB.Text = ColorDialog1.Color.B
            End If
        End If
    End Sub

    Private Sub txtSkySouth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSkySouth.Click
        If ct = True Then

            ' South sky triple, read the same way as the others.
            ColorDialog1.Color = Color.FromArgb(lblSkySouthR.Text, lblSkySouthG.Text, lblSkySouthB.Text)

            If ColorDialog1.ShowDialog = DialogResult.OK Then
                txtSkySouth.BackColor = ColorDialog1.Color
                ' Stores the south sky colour channels.
                lblSkySouthR.Text = ColorDialog1.Color.R
                lblSkySouthG.Text = ColorDialog1.Color.G
                lblSkySouthB.Text = ColorDialog1.Color.B
            End If
        End If
    End Sub

    Private Sub txtSkyWest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSkyWest.Click
        If ct = True Then

            ' West sky triple, read the same way as the others.
            ColorDialog1.Color = Color.FromArgb(lblSkyWestR.Text, lblSkyWestG.Text, lblSkyWestB.Text)

            If ColorDialog1.ShowDialog = DialogResult.OK Then
                txtSkyWest.BackColor = ColorDialog1.Color
                ' Stores the west sky colour channels.
                lblSkyWestR.Text = ColorDialog1.Color.R
                lblSkyWestG.Text = ColorDialog1.Color.G
                lblSkyWestB.Text = ColorDialog1.Color.B
            End If
        End If
    End Sub

    Private Sub txtSkyEast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSkyEast.Click
        If ct = True Then

            ' East sky triple, read the same way as the others.
            ColorDialog1.Color = Color.FromArgb(lblSkyEastR.Text, lblSkyEastG.Text, lblSkyEastB.Text)

            If ColorDialog1.ShowDialog = DialogResult.OK Then
                txtSkyEast.BackColor = ColorDialog1.Color
                ' Stores the east sky colour channels.
                lblSkyEastR.Text = ColorDialog1.Color.R
                lblSkyEastG.Text = ColorDialog1.Color.G
                lblSkyEastB.Text = ColorDialog1.Color.B
            End If
        End If
    End Sub

    Private Sub txtSkyTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSkyTop.Click
        If ct = True Then

            ' Top sky triple, the last of the five sky swatches.
            ColorDialog1.Color = Color.FromArgb(lblSkyTopR.Text, lblSkyTopG.Text, lblSkyTopB.Text)

            If ColorDialog1.ShowDialog = DialogResult.OK Then
                txtSkyTop.BackColor = ColorDialog1.Color
                ' Stores the top sky colour channels, completing the same cycle as every swatch:
                ' read labels, pick, write the swatch and labels.
                lblSkyTopR.Text = ColorDialog1.Color.R
                lblSkyTopG.Text = ColorDialog1.Color.G
                lblSkyTopB.Text = ColorDialog1.Color.B
            End If
        End If
    End Sub

End Class
