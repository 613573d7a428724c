Public Class StartTests
    <Fact>
    Sub StartsDisconnectedAndConnectsWhenTheRepeaterIsFound()
        Ui.Run(Sub()
                   Dim form = Ui.MainForm()
                   Assert.Equal({"&File", "&Repeater", "&Help"}, form.MainMenu1.Items.Cast(Of ToolStripItem)().Where(Function(i) i.Text <> "").Select(Function(i) i.Text).Take(3).ToArray())
                   Assert.Equal("Connected", form.lblComStatus.Text)
               End Sub)
    End Sub
End Class
