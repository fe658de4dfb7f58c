''' <summary>
''' Moves 32 label strings between the form's text boxes and the label array of a clsRTUcfgGP
''' object, with txtN holding element N-1. getLabel fills the boxes from the object and setLabel
''' copies them back. Each box's TextChanged handler passes the box to checkLen, which cuts the text
''' to 48 characters and clears it if it contains "NO CARRIER". Because getLabel assigns Text,
''' loaded values are trimmed on screen as they arrive. The object itself only takes on the trimmed
''' values once setLabel is called.
''' </summary>
Public Class EventiLabel
    ''' <summary>
    ''' Writes each box into c.label with a shift of one index, so txt1 goes to index 0 and txt32 to
    ''' index 31. c.label must have at least 32 elements, or the index 31 write throws. The text is
    ''' stored as it stands, and checkLen has already applied its limits while the user typed.
    ''' </summary>
    Sub setLabel(ByRef c As clsRTUcfgGP)

        c.label(0) = txt1.Text
        c.label(1) = txt2.Text
        c.label(2) = txt3.Text
        c.label(3) = txt4.Text
        c.label(4) = txt5.Text
        c.label(5) = txt6.Text
        c.label(6) = txt7.Text
        c.label(7) = txt8.Text
        c.label(8) = txt9.Text

        c.label(9) = txt10.Text
        c.label(10) = txt11.Text
        c.label(11) = txt12.Text
        c.label(12) = txt13.Text
        c.label(13) = txt14.Text
        c.label(14) = txt15.Text
        c.label(15) = txt16.Text
        c.label(16) = txt17.Text
        c.label(17) = txt18.Text
        c.label(18) = txt19.Text
        c.label(19) = txt20.Text

        c.label(20) = txt21.Text
        c.label(21) = txt22.Text
        c.label(22) = txt23.Text
        c.label(23) = txt24.Text
        c.label(24) = txt25.Text
        c.label(25) = txt26.Text
        c.label(26) = txt27.Text
        c.label(27) = txt28.Text
        c.label(28) = txt29.Text
        c.label(29) = txt30.Text

        c.label(30) = txt31.Text
        c.label(31) = txt32.Text
    End Sub
    ''' <summary>
    ''' Fills txt1 through txt32 from c.label(0) through c.label(31) in order. Each assignment that
    ''' changes a box raises TextChanged, so a stored label longer than 48 characters shows in its
    ''' box cut to 48. The array element keeps its full length until setLabel writes the box back.
    ''' </summary>
    Sub getLabel(ByRef c As clsRTUcfgGP)

        txt1.Text = c.label(0)
        txt2.Text = c.label(1)
        txt3.Text = c.label(2)
        txt4.Text = c.label(3)
        txt5.Text = c.label(4)
        txt6.Text = c.label(5)
        txt7.Text = c.label(6)
        txt8.Text = c.label(7)
        txt9.Text = c.label(8)

        txt10.Text = c.label(9)
        txt11.Text = c.label(10)
        txt12.Text = c.label(11)
        txt13.Text = c.label(12)
        txt14.Text = c.label(13)
        txt15.Text = c.label(14)
        txt16.Text = c.label(15)
        txt17.Text = c.label(16)
        txt18.Text = c.label(17)
        txt19.Text = c.label(18)
        txt20.Text = c.label(19)

        txt21.Text = c.label(20)
        txt22.Text = c.label(21)
        txt23.Text = c.label(22)
        txt24.Text = c.label(23)
        txt25.Text = c.label(24)
        txt26.Text = c.label(25)
        txt27.Text = c.label(26)
        txt28.Text = c.label(27)
        txt29.Text = c.label(28)
        txt30.Text = c.label(29)

        txt31.Text = c.label(30)
        txt32.Text = c.label(31)
    End Sub

    ''' <summary>
    ''' Runs on every edit of any of the 32 boxes. When it assigns t.Text, TextChanged fires again
    ''' and re-enters this method. The second pass finds the text within limits, or already empty,
    ''' and makes no further change, so the recursion stops after one level.
    ''' </summary>
    Private Sub checkLen(ByRef t As TextBox)
        ' Truncation runs before the "NO CARRIER" test. For example, a 60-character entry with "NO
        ' CARRIER" starting at index 45 is cut to its first 48 characters. That removes the phrase
        ' partway through, so the shortened text is kept rather than cleared.
        If t.Text.Length > 48 Then
            t.Text = t.Text.Substring(0, 48)
        End If
        ' The test is case-sensitive and matches anywhere in the text. Any box whose text includes
        ' this exact uppercase phrase is blanked entirely, not just the phrase.
        If t.Text.Contains("NO CARRIER") Then
            t.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Every handler from here down has the same shape. Each is tied to one box through its Handles
    ''' clause and sends that box to checkLen, so all 32 boxes share one rule.
    ''' </summary>
    Private Sub txt1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt1.TextChanged
        checkLen(txt1)
    End Sub

    Private Sub txt2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt2.TextChanged
        checkLen(txt2)
    End Sub

    Private Sub txt3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt3.TextChanged
        checkLen(txt3)
    End Sub
    Private Sub txt4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt4.TextChanged
        checkLen(txt4)
    End Sub

    Private Sub txt5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt5.TextChanged
        checkLen(txt5)
    End Sub
    Private Sub txt6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt6.TextChanged
        checkLen(txt6)
    End Sub
    Private Sub txt7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt7.TextChanged
        checkLen(txt7)
    End Sub
    Private Sub txt8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt8.TextChanged
        checkLen(txt8)
    End Sub
    Private Sub txt9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt9.TextChanged
        checkLen(txt9)
    End Sub

    Private Sub txt10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt10.TextChanged
        checkLen(txt10)
    End Sub

    Private Sub txt11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt11.TextChanged
        checkLen(txt11)
    End Sub
    Private Sub txt12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt12.TextChanged
        checkLen(txt12)
    End Sub
    Private Sub txt13_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt13.TextChanged
        checkLen(txt13)
    End Sub
    Private Sub txt14_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt14.TextChanged
        checkLen(txt14)
    End Sub
    Private Sub txt15_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt15.TextChanged
        checkLen(txt15)
    End Sub
    Private Sub txt16_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt16.TextChanged
        checkLen(txt16)
    End Sub
    Private Sub txt17_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt17.TextChanged
        checkLen(txt17)
    End Sub

    Private Sub txt18_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt18.TextChanged
        checkLen(txt18)
    End Sub

    Private Sub txt19_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt19.TextChanged
        checkLen(txt19)
    End Sub

    Private Sub txt20_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt20.TextChanged
        checkLen(txt20)
    End Sub
    Private Sub txt21_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt21.TextChanged
        checkLen(txt21)
    End Sub
    Private Sub txt22_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt22.TextChanged
        checkLen(txt22)
    End Sub
    Private Sub txt23_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt23.TextChanged
        checkLen(txt23)
    End Sub
    Private Sub txt24_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt24.TextChanged
        checkLen(txt24)
    End Sub
    Private Sub txt25_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt25.TextChanged
        checkLen(txt25)
    End Sub
    Private Sub txt26_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt26.TextChanged
        checkLen(txt26)
    End Sub

    Private Sub txt27_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt27.TextChanged
        checkLen(txt27)
    End Sub

    Private Sub txt28_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt28.TextChanged
        checkLen(txt28)
    End Sub

    Private Sub txt29_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt29.TextChanged
        checkLen(txt29)
    End Sub

    Private Sub txt30_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt30.TextChanged
        checkLen(txt30)
    End Sub

    Private Sub txt31_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt31.TextChanged
        checkLen(txt31)
    End Sub

    ''' <summary>
    ''' Adding a 33rd label means a new text box, a handler like this one, a line in both setLabel
    ''' and getLabel, and a c.label array large enough for the extra index.
    ''' </summary>
    Private Sub txt32_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt32.TextChanged
        checkLen(txt32)
    End Sub
End Class
