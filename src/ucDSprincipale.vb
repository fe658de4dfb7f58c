''' <summary>
''' Shows a panel of buttons kept centred in the parent and turns each button click into a
''' parameterless event (cfgRTU, datastore, report) for the host to handle. Both Layout and Resize
''' call disegna, which works out the panel offset from the parent's size and places Panel1 inside
''' this control.
''' </summary>
Public Class ucDSprincipale
    Public Event cfgRTU()
    Public Event datastore()
    Public Event report()

    Private Sub disegna()
        ' Without a parent there is no size to centre against, so the panel stays where it is.
        If Me.Parent IsNot Nothing Then
            Dim xmargin, ymargin As Integer
            Dim lf, hf, lu, hu As Integer

            lf = Me.Parent.Size.Width
            lu = Me.Panel1.Size.Width
            ' Example: parent 800 wide and panel 500 gives a margin of 150. A panel wider than the
            ' parent gives a negative margin, which is clamped to 0 so the panel sticks to the
            ' left or top edge.
            xmargin = CInt((lf - lu) / 2)
            If xmargin < 0 Then xmargin = 0

            hf = Me.Parent.Size.Height
            hu = Me.Panel1.Size.Height
            ymargin = CInt((hf - hu) / 2)
            If ymargin < 0 Then ymargin = 0

            Me.Panel1.Location = New Point(xmargin, ymargin)


        End If
    End Sub

    Private Sub ucDSprincipale_Layout(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.LayoutEventArgs) _
            Handles Me.Layout
        disegna()
    End Sub

    Private Sub btnCfgRTU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCfgRTU.Click
        RaiseEvent cfgRTU()
    End Sub

    Private Sub btnDatastore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDatastore.Click
        RaiseEvent datastore()
    End Sub


    Private Sub btnReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReport.Click
        RaiseEvent report()
    End Sub

    Private Sub ucDSprincipale_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        disegna()
    End Sub
End Class
