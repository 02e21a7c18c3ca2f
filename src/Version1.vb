''' <summary>
''' The About > Version window: shows the program's title and version, read from the assembly,
''' and closes with its OK button.
''' </summary>
Public Class Version1
    Inherits System.Windows.Forms.Form

    Friend WithEvents LabelVersion As New Label
    Friend WithEvents ButtonOK As New Button

    Public Sub New()
        Me.Text = "Version"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(300, 110)
        LabelVersion.SetBounds(12, 12, 276, 50)
        LabelVersion.Text = My.Application.Info.Title & vbCrLf & "Version " & My.Application.Info.Version.ToString()
        ButtonOK.SetBounds(210, 72, 78, 26)
        ButtonOK.Text = "OK"
        Me.AcceptButton = ButtonOK
        Me.Controls.Add(LabelVersion)
        Me.Controls.Add(ButtonOK)
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub
End Class
