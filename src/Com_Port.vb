' Lets the user pick a serial port. On load, ComboBox1 is filled with the port names present on
' the machine. Button1 writes the choice into the shared API_COM and COM_NO values and closes the
' form. The combo selection is the default, and a checked radio button replaces it;
' apiRadioButton, tested last, sets API_COM to 1 with "COM1".
Imports System.IO.Ports
Public Class Com_Port


    Private Sub Com_Port_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

        ' The list can be empty when no serial ports exist.
        Dim values = SerialPort.GetPortNames
        ComboBox1.Items.AddRange(values)

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        API_COM = 0
        COM_NO = 0

        Dim Che_Com As String
        Che_Com = ComboBox1.SelectedItem

        API_COM = 0
        ' Che_Com is Nothing when no item is selected, unless a radio button below replaces it.
        COM_NO = Che_Com


        If comRadioButton1.Checked = True Then
            API_COM = 0
            COM_NO = "COM1"
        End If

        If comRadioButton2.Checked = True Then
            API_COM = 0
            COM_NO = "COM2"

        End If

        If comRadioButton3.Checked = True Then
            API_COM = 0
            COM_NO = "COM3"
        End If
        If comRadioButton4.Checked = True Then
            API_COM = 0
            COM_NO = "COM4"
        End If
        If comRadioButton5.Checked = True Then
            API_COM = 0
            COM_NO = "COM5"
        End If

        If comRadioButton6.Checked = True Then
            API_COM = 0
            COM_NO = "COM6"
        End If

        If comRadioButton7.Checked = True Then
            API_COM = 0
            COM_NO = "COM7"
        End If
        If apiRadioButton.Checked = True Then
            API_COM = 1
            COM_NO = "COM1"
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' End stops the whole application, not just this form.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        End

    End Sub

    Private Sub GroupBox1_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub apiRadioButton_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles apiRadioButton.CheckedChanged

    End Sub

End Class
