' Stand-in for the forms library Gslsn08.Win.Forms, which is not to be had: only the members that NegaMaruta uses.
Namespace Global.Gslsn08.Win.Forms

    Public Class FrmMain
        Inherits Form
        Friend ヘルプHToolStripMenuItem As New ToolStripMenuItem("ヘルプ(&H)")
        Friend tsmVersion As New ToolStripMenuItem("バージョン情報(&V)")

        Public Sub New()
            MainMenuStrip = New MenuStrip
            MainMenuStrip.Items.Add(ヘルプHToolStripMenuItem)
            ヘルプHToolStripMenuItem.DropDownItems.Add(tsmVersion)
            Controls.Add(MainMenuStrip)
        End Sub
    End Class

    Public Class abxVersion
        Inherits Form

        Public Sub New()
            Controls.Add(New Label With {.Text = Application.ProductName & " " & Application.ProductVersion, .Dock = DockStyle.Fill})
            Controls.Add(New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom})
        End Sub
    End Class

    Public Class MessageBoxCust
        Public Shared Sub Show(ByVal text As String)
            MessageBox.Show(text)
        End Sub
    End Class

End Namespace
