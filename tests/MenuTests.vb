Public Class MenuTests

    <Fact>
    Sub Custom_menu_opens_the_dialog_that_reads_and_writes_the_custom_registers()
        Ui.Run(Sub()
                   Ui.Connect("TL-7400UCL", "da_m1h=11", "da_m1l=22", "da_m2h=33", "da_m2l=44")
                   Forms.Form1.CustomToolStripMenuItem.PerformClick()
                   Assert.Equal(New Integer() {11, 22, 33, 44},
                                {Forms.Custom.da1h_ScrollBar.Value, Forms.Custom.da1l_ScrollBar.Value, Forms.Custom.da2h_ScrollBar.Value, Forms.Custom.da2l_ScrollBar.Value})
                   Ui.Drag(Forms.Custom.da1h_ScrollBar, 101)
                   Ui.Drag(Forms.Custom.da1l_ScrollBar, 102)
                   Ui.Drag(Forms.Custom.da2h_ScrollBar, 103)
                   Ui.Drag(Forms.Custom.da2l_ScrollBar, 104)
                   Forms.Custom.wlc0_TextBox.Text = "7"
                   Forms.Custom.Button2.PerformClick()
                   Forms.Custom.line_TextBox.Text = "5"
                   Forms.Custom.line_Button.PerformClick()
                   Forms.Custom.Button1.PerformClick()
                   Dim r = Ui.Camera.Registers
                   Assert.Equal({"101", "102", "103", "104", "7", "5", "215"},
                                {r("da_m1h"), r("da_m1l"), r("da_m2h"), r("da_m2l"), r("wlc0"), r("line_offset"), r("development")})
                   Assert.Equal("104", Forms.Custom.da2l_Label.Text)
               End Sub)
    End Sub
End Class
