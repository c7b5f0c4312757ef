Option Compare Text

''' <summary>
''' The about box that Help > About opens: the about picture, the product name, version and
''' copyright of the assembly, and an OK button that closes it.
''' </summary>
Public Class AboutBox1
    Inherits System.Windows.Forms.Form

    Private WithEvents OKButton As New Button

    Public Sub New()
        Dim picture_ As New PictureBox
        Dim text_ As New Label

        Text = "About " & My.Application.Info.ProductName
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(360, 160)

        picture_.Image = My.Resources.about
        picture_.SizeMode = PictureBoxSizeMode.Zoom
        picture_.SetBounds(12, 12, 96, 96)

        text_.Text = My.Application.Info.ProductName & vbNewLine & _
            "Version " & My.Application.Info.Version.ToString & vbNewLine & _
            My.Application.Info.Copyright
        text_.SetBounds(120, 12, 228, 96)

        OKButton.Text = "OK"
        OKButton.DialogResult = Windows.Forms.DialogResult.OK
        OKButton.SetBounds(273, 125, 75, 23)

        Controls.AddRange(New Control() {picture_, text_, OKButton})
        AcceptButton = OKButton
        CancelButton = OKButton
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Close()
    End Sub

End Class
