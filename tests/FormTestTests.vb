Imports Xunit

Public Class FormTestTests

    ''' <summary>
    ''' Returns the drop-down of the first top-level menu item, which the stub FrmMain constructor
    ''' fills with the help menu.
    ''' </summary>
    Private Shared Function HelpItems(ByVal form As FormTest) As ToolStripItemCollection
        Return CType(form.MainMenuStrip.Items(0), ToolStripMenuItem).DropDownItems
    End Function

    <Fact>
    Public Sub LoadReplacesVersionEntry()
        Using form As New FormTest
            ' Show is needed so the form's Load event runs before the menu is inspected.
            form.Show()
            Dim items = HelpItems(form)
            Assert.False(items(0).Available)
            Assert.True(items(1).Available)
            Assert.Equal(items(0).Text, items(1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub AddedEntryShowsMessageThenVersion()
        Dim seen As New List(Of String)
        ' The timer ticks every 300 ms on the UI thread, so it can close dialogs that the click
        ' opens.
        Using form As New FormTest, timer As New Timer With {.Interval = 300}
            AddHandler timer.Tick,
                Sub()
                    Dim top = Application.OpenForms(Application.OpenForms.Count - 1)
                    ' Records and closes the topmost open form other than the test form.
                    If top IsNot form Then seen.Add(top.GetType().Name) : top.Close()
                End Sub
            form.Show()
            timer.Start()
            HelpItems(form)(1).PerformClick()
        End Using
        ' The order matters: a message form first, then abxVersion.
        Assert.Equal({"MessageBoxForm", "abxVersion"}, seen)
    End Sub

End Class
