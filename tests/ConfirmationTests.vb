Public Class ConfirmationTests

    <Fact>
    Sub Scan_rate_and_camera_clock_give_active_and_inactive_clock_counts()
        Ui.Run(Sub()
                   Dim dcf = TL_TooL.My.MyProject.Forms.DCF_checker
                   dcf.Show()
                   dcf.Camera_ComboBox.SelectedItem = "TLC-7300UCL"
                   dcf.Scan_rate_TextBox.Text = "20000"
                   dcf.Scan_Rate_Button.PerformClick()
                   ' 20000 Hz is a 50 usec line; 60 MHz is 16.66 ns a clock: 47 usec active, 3 inactive.
                   Assert.Equal("50", dcf.usec_Label.Text)
                   Assert.Equal("2821", dcf.Ac_clk_TextBox.Text)
                   Assert.Equal("180", dcf.Inac_clk_TextBox.Text)
                   dcf.Close()
               End Sub)
    End Sub
End Class
