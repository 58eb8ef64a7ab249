' Hides the inherited version menu item and adds a look-alike entry under the Help menu, whose
' click shows a "TEST" message box and then the version dialog.
Imports Gslsn08.Win.Forms

Public Class FormTest
    Inherits FrmMain

    'Helpの下にVersionと見栄え対策の.作成
    Dim _tspHelp2 As New ToolStripMenuItem

    Private Sub FormTest_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Version未使用コンポーネントをnon-vizeにする
        tsmVersion.Visible = False
        ' Copies the caption so the added item reads the same as the hidden one.
        _tspHelp2.Text = tsmVersion.Text
        AddHandler _tspHelp2.Click, AddressOf Me.Help2
        ヘルプHToolStripMenuItem.DropDownItems.Add(_tspHelp2)

    End Sub

    Private Sub Help2(ByVal sender As Object, ByVal e As EventArgs)
        'Version情報
        Dim vabxVer As New abxVersion

        Using vabxVer

            MessageBoxCust.Show("TEST")
            vabxVer.ShowDialog(Me)
        End Using

    End Sub

End Class
