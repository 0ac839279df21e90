Public Class ConfirmationTests

    <Fact>
    Sub Scan_rate_and_camera_clock_give_active_and_inactive_clock_counts()
        Ui.Run(Sub()
                   Dim dcf = TL_TooL.My.MyProject.Forms.DCF_checker
                   dcf.Show()
                   ' The first camera's own rate: 35000 Hz at 80 MHz is 2285.7 clocks a line.
                   Assert.Equal({"2045", "240"}, {dcf.Ac_clk_TextBox.Text, dcf.Inac_clk_TextBox.Text})
                   dcf.Camera_ComboBox.SelectedItem = "TLC-7300UCL"
                   dcf.Scan_rate_TextBox.Text = "35000"
                   dcf.Scan_Rate_Button.PerformClick()
                   ' 35000 Hz is a 28.57 usec line, 1714.3 clocks at 60 MHz: 3 usec inactive, the rest active.
                   Assert.Equal("28.57", dcf.usec_Label.Text)
                   Assert.Equal("1534", dcf.Ac_clk_TextBox.Text)
                   Assert.Equal("180", dcf.Inac_clk_TextBox.Text)
                   dcf.Close()
               End Sub)
    End Sub
End Class
