Public Class StartTests

    <Fact>
    Sub Start_lays_out_the_model_and_reads_the_camera_into_the_window()
        Ui.Run(Sub()
                   Dim main = Ui.Start("TL-7400UCL", "gainpos=1", "ch1gain1=77", "ch1offset=33", "expt=120")
                   Assert.Equal("TL-7400UCL", main.Text)
                   Assert.Equal(4, CInt(CAMERA_TAP))
                   Assert.Equal(77, main.gain_ScrollBar1.Value)
                   Assert.Equal(33, main.offset_TrackBar1.Value)
                   Assert.Equal(120, main.exposureScrollBar.Value)
                   Assert.Equal("120", main.expt_Label.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Start_against_a_camera_that_does_not_answer_check_shows_Not_Connect()
        Ui.Run(Sub()
                   Dim main = Ui.Start("TL-7400UCL", "check=NG")
                   Assert.Equal("Not Connect", main.Text)
               End Sub)
    End Sub
End Class
