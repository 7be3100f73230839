Imports System.Drawing.Text

''' <summary>
''' Lists the installed font families, each drawn in its own face.
''' </summary>
Public Class frmFont

    ' Constants
    Const fontSize As Single = 14.0 ' size to draw each font name in points

    Private Sub frmFont_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.EARTH
        ' Add all fonts to my combo box
        Call BindCombo()
        ' Must come after BindCombo, because a name can only be selected once it is in the list.
        cboFont.SelectedItem = Form1.txtAW.Font.FontFamily.Name

    End Sub


    Private Sub BindCombo()
        ' set up the combo box to be owner-drawn
        cboFont.DrawMode = DrawMode.OwnerDrawFixed
        cboFont.Font = New Font("Microsoft Sans Serif, 9.75pt", CSng(9.75))
        ' 20 pixels fits the 14pt sample text, which is about 19 pixels at 96 DPI.
        cboFont.ItemHeight = 20

        ' find all the fonts and add them 
        Dim fonts As New InstalledFontCollection
        Dim family As FontFamily
        For Each family In fonts.Families
            cboFont.Items.Add(family.Name)
        Next family
        fonts.Dispose()

    End Sub ' BindCombo


    ''' <summary>
    ''' Runs for each visible item because the box is owner-drawn. Each call builds a family from
    ''' the stored name.
    ''' </summary>
    Private Sub cboFont_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cboFont.DrawItem

        ' Draw the background of the item.
        e.DrawBackground()

        ' Draw the focus rectangle if the mouse hovers over an item.
        If (e.State And DrawItemState.Focus) > 0 Then
            e.DrawFocusRectangle()
        End If

        ' Brush used to draw the item text.
        Dim myBrush As Brush = Nothing

        Dim fontName As String
        Dim itemFont As Font = Nothing

        Try
            myBrush = New SolidBrush(e.ForeColor)

            ' Get the font name of the item to draw and pick a style the font supports.
            If e.Index < 0 Then Exit Sub
            fontName = CType(cboFont.Items(e.Index), String)
            Dim family As New FontFamily(fontName)
            ' Some families have no Regular face and cannot be built in it, so styles are tried in
            ' this order.
            If family.IsStyleAvailable(FontStyle.Regular) Then
                itemFont = New Font(family, fontSize, FontStyle.Regular)
            ElseIf family.IsStyleAvailable(FontStyle.Bold) Then
                itemFont = New Font(family, fontSize, FontStyle.Bold)
            ElseIf family.IsStyleAvailable(FontStyle.Italic) Then
                itemFont = New Font(family, fontSize, FontStyle.Italic)
            Else
                itemFont = New Font(e.Font, e.Font.Style)
            End If

            ' Draw the current item text in its own font.
            e.Graphics.DrawString(fontName, itemFont, myBrush, e.Bounds)
            family.Dispose()

        Finally
            If myBrush IsNot Nothing Then
                myBrush.Dispose()
            End If
            myBrush = Nothing
            If itemFont IsNot Nothing Then
                itemFont.Dispose()
            End If
        End Try

    End Sub ' DrawItem

    ''' <summary>
    ''' Gives both chat boxes the picked family, keeping their size and style.
    ''' </summary>
    Private Sub btnApply_Click(sender As System.Object, e As System.EventArgs) Handles btnApply.Click
        If cboFont.SelectedItem IsNot Nothing Then
            Form1.txtAW.Font = New Font(CStr(cboFont.SelectedItem), Form1.txtAW.Font.Size, Form1.txtAW.Font.Style)
            Form1.txtFreezeAW.Font = New Font(CStr(cboFont.SelectedItem), Form1.txtFreezeAW.Font.Size, Form1.txtFreezeAW.Font.Style)
        End If
    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        btnApply_Click(sender, e)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
