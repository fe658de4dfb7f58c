' Dialog for starting a manual download, either remote or local, with an option to read SMS. After
' it closes, callers read DialogResult, downloadRemoto and letturaSMS. Every button hides the form
' rather than disposing it, so these fields stay readable.
Imports Controlli
Public Class frmDownloadManuale

    Dim prj As clsProgetto
    Public indStaz As Integer
    Public letturaSMS As Boolean
    Public downloadRemoto As Boolean
    Public Sub New(ByRef p As clsProgetto, ByVal pos As Point, ByVal size As Point)

        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        prj = p
        StartPosition = FormStartPosition.Manual
        ' Centres the form on the rectangle given by pos and size. For example, pos.X 100, size.X
        ' 800 and Width 400 give x = 300.
        Dim x As Integer = CInt(pos.X + (size.X - Width) / 2)
        Dim y As Integer = CInt(pos.Y + (size.Y - Height) / 2)
        Location = New Point(x, y)


    End Sub

    Private Sub frmDownloadManuale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnAvvia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvvia.Click
        DialogResult = Windows.Forms.DialogResult.OK

        downloadRemoto = True
        letturaSMS = chkLetturaSMS.Checked
        Me.Hide()
    End Sub

    Private Sub btnEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsci.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        ' Cancel leaves downloadRemoto and letturaSMS at their earlier values, so callers must
        ' check DialogResult first.
        Me.Hide()
    End Sub

    Private Sub btnAvviaLocale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvviaLocale.Click
        DialogResult = Windows.Forms.DialogResult.OK

        ' Matches btnAvvia_Click except that the download is flagged as local.
        downloadRemoto = False
        letturaSMS = chkLetturaSMS.Checked
        Me.Hide()
    End Sub
End Class
