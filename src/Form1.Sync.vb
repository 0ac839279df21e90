' Shows the value set on the two exposure scroll bars as readable text in time_Label. The bars are
' combined into one count, with the first bar weighted by 256. The camera's name, number and
' revision, plus the shared flags EXPC_STATE, SYNC_STATE, SCAN_DIR_STATE and SPEED_STATE, pick a
' time per tick and a fixed offset. In exposure mode the result is shown in microseconds. In sync
' mode it is a line period that is turned into a frequency in kHz. The method only reads these
' fields, so they must already be set before it is called.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Exposure Setting
    Private Sub Sync_and_Expc()
        ' The result is kept in a String, and VB converts it back to a number for each arithmetic
        ' step below. Its starting value is never displayed, because every branch that writes the
        ' label assigns it first.
        Dim strTime As String = 0
        'TL-16000CL, REV.77
        If CAMERA_NAME = "TL-16000CL" Or CAMERA_NO = 77 Then
            ' EXPC_STATE = 1 is tested before SYNC_STATE = 2, so exposure mode wins when both are
            ' set. When neither holds, time_Label keeps its previous text. Every model branch
            ' below follows this pattern.
            If EXPC_STATE = 1 Then
                If SPEED_STATE = 0 Then
                    ' The count is taken less 44 ticks, at 0.05 µs per tick. Example: bars 1 and
                    ' 100 give 356 − 44 = 312, and 312 × 0.05 = 15.6 usec.
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value - 44) * 0.05
                    time_Label.Text = strTime & "usec"
                Else
                    ' Any SPEED_STATE other than 0 halves the tick to 0.025 µs, so the same bars
                    ' give 7.8 usec.
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value - 44) * 0.025
                    time_Label.Text = strTime & "usec"
                End If
            ElseIf SYNC_STATE = 2 Then
                If SPEED_STATE = 0 Then
                    ' In sync mode the count plus 1116 ticks is a line period in microseconds.
                    ' Example: bars 1 and 100 give 1472 × 0.05 = 73.6 µs.
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value + 1116) * 0.05
                    ' One over a period in microseconds gives MHz, so multiplying by 1000 gives
                    ' kHz. Here 73.6 µs becomes about 13.586 before ToRoundDown with 2 digits.
                    strTime = 1 / strTime * 1000
                    strTime = ToRoundDown(strTime, 2)
                    time_Label.Text = strTime & "kHz"
                Else
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value + 1116) * 0.025
                    strTime = 1 / strTime * 1000
                    strTime = ToRoundDown(strTime, 2)
                    time_Label.Text = strTime & "kHz"
                End If
            End If
        ElseIf CAMERA_NAME = "TL-8500CL" Then
            ' TL-8500CL units are split first by CAMERA_NO and then by CAMERA_REV. Each group has
            ' its own sync offsets.
            If CAMERA_NO = 40 Or CAMERA_NO = 73 Then
                If EXPC_STATE = 1 Then
                    ' Exposure for these units is count × 0.2 + 2 µs. Example: bars 0 and 10 give
                    ' 10 × 0.2 + 2 = 4 usec.
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 2
                    time_Label.Text = strTime & "usec"
                ElseIf SYNC_STATE = 2 Then
                    ' The offset depends on scan direction and speed together. Any combination not
                    ' listed falls to the final Else, which adds 12.41 µs like the two cases
                    ' before it.
                    If SCAN_DIR_STATE = 0 And SPEED_STATE = 0 Then
                        ' Example: bars 0 and 100 give 100 × 0.2 + 21.08 = 41.08 µs, which is
                        ' about 24.34 kHz after the conversion below.
                        strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 21.08
                    ElseIf SCAN_DIR_STATE = 0 And SPEED_STATE = 1 Then
                        strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 12.41
                    ElseIf SCAN_DIR_STATE = 1 And SPEED_STATE = 0 Then
                        strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 12.41
                    Else
                        strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 12.41
                    End If
                    strTime = 1 / strTime * 1000
                    strTime = ToRoundDown(strTime, 2)
                    time_Label.Text = strTime & "kHz"
                End If
            Else
                ' Camera numbers 41 and 74 keep the 0.2 µs tick but add cases for SCAN_DIR_STATE =
                ' 2. They also use larger offsets when the direction is 0.
                If CAMERA_NO = 41 Or CAMERA_NO = 74 Then
                    If EXPC_STATE = 1 Then
                        strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 2
                        time_Label.Text = strTime & "usec"
                    ElseIf SYNC_STATE = 2 Then
                        ' At direction 0 and speed 0 the offset is 41.56 µs, about twice the 21.08
                        ' used by numbers 40 and 73 in the same state.
                        If SCAN_DIR_STATE = 0 And SPEED_STATE = 0 Then
                            strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 41.56
                        ElseIf SCAN_DIR_STATE = 0 And SPEED_STATE = 1 Then
                            strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 24.45
                        ElseIf SCAN_DIR_STATE = 1 And SPEED_STATE = 0 Then
                            strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 21.08
                        ElseIf SCAN_DIR_STATE = 1 And SPEED_STATE = 1 Then
                            strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 12.41
                        ElseIf SCAN_DIR_STATE = 2 And SPEED_STATE = 0 Then
                            strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 12.41
                        Else
                            strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 12.41
                        End If
                        strTime = 1 / strTime * 1000
                        strTime = ToRoundDown(strTime, 2)
                        time_Label.Text = strTime & "kHz"
                    End If
                Else
                    'REV.76
                    If CAMERA_NO = 76 Then
                        ' Camera number 76 uses the 0.2 µs tick with sync offsets of 51.6, 23 or
                        ' 12.5 µs. This branch matches SPEED_STATE = 2, not 1, for direction 1.
                        If EXPC_STATE = 1 Then
                            strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 2
                            time_Label.Text = strTime & "usec"
                        ElseIf SYNC_STATE = 2 Then
                            If SCAN_DIR_STATE = 0 And SPEED_STATE = 1 Then
                                strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 51.6
                            ElseIf SCAN_DIR_STATE = 1 And SPEED_STATE = 0 Then
                                strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 23
                            ElseIf SCAN_DIR_STATE = 1 And SPEED_STATE = 2 Then
                                strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 12.5
                            Else
                                strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 12.5
                            End If
                            strTime = 1 / strTime * 1000
                            strTime = ToRoundDown(strTime, 2)
                            time_Label.Text = strTime & "kHz"
                        End If
                    Else
                        ' Other TL-8500CL units are split by CAMERA_REV. From 124 up they repeat
                        ' the formulas of camera number 76.
                        If CAMERA_REV >= 124 Then
                            If EXPC_STATE = 1 Then
                                strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 2
                                time_Label.Text = strTime & "usec"
                            ElseIf SYNC_STATE = 2 Then
                                If SCAN_DIR_STATE = 0 And SPEED_STATE = 1 Then
                                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 51.6
                                ElseIf SCAN_DIR_STATE = 1 And SPEED_STATE = 0 Then
                                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 23
                                ElseIf SCAN_DIR_STATE = 1 And SPEED_STATE = 2 Then
                                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 12.5
                                Else
                                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 12.5
                                End If
                                strTime = 1 / strTime * 1000
                                strTime = ToRoundDown(strTime, 2)
                                time_Label.Text = strTime & "kHz"
                            End If
                        Else
                            ' Below revision 124 the tick is 0.1 µs, so the same bar position adds
                            ' half the time. Example: bars 0 and 100 give 100 × 0.1 + 2 = 12 usec.
                            If EXPC_STATE = 1 Then
                                strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.1 + 2
                                time_Label.Text = strTime & "usec"
                            ElseIf SYNC_STATE = 2 Then
                                If SCAN_DIR_STATE = 0 Then
                                    ' Only scan direction picks the offset here: 55 µs when
                                    ' SCAN_DIR_STATE is 0, and 23 µs for any other value.
                                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.1 + 55
                                Else
                                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.1 + 23
                                End If
                                strTime = 1 / strTime * 1000
                                strTime = ToRoundDown(strTime, 2)
                                time_Label.Text = strTime & "kHz"
                            End If
                        End If
                    End If
                End If
            End If
        ElseIf CAMERA_NAME = "TL-7400UCL" Then
            'TL-7400UCL
            If EXPC_STATE = 1 Then
                ' TL-7400UCL uses 0.04 µs ticks and the same 80 µs offset in both modes, so the
                ' frequency shown is the reciprocal of the exposure shown. Example: both bars at 0
                ' give 80 usec, or 12.5 kHz.
                strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.04 + 80
                time_Label.Text = strTime & "usec"
            ElseIf SYNC_STATE = 2 Then
                strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.04 + 80
                strTime = 1 / strTime * 1000
                strTime = ToRoundDown(strTime, 2)
                time_Label.Text = strTime & "kHz"
            End If
        ElseIf CAMERA_NAME = "TL-16KACL" Then
            'TL-16KACL
            If EXPC_STATE = 1 Then
                ' The exposure tick follows SPEED_STATE: 0.05 µs minus 2 for 0, 0.0235 µs minus 1
                ' for 1, and 0.025 µs minus 1 for 255 and for any other value.
                If SPEED_STATE = 0 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.05 - 2
                ElseIf SPEED_STATE = 1 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.0235 - 1
                ElseIf SPEED_STATE = 255 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.025 - 1
                Else
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.025 - 1
                End If
                time_Label.Text = strTime & "usec"
            ElseIf SYNC_STATE = 2 Then
                ' Sync offsets use the same speed codes and ticks, adding 55.75, 24.82 or 27.88
                ' µs.
                If SPEED_STATE = 0 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.05 + 55.75
                ElseIf SPEED_STATE = 1 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.0235 + 24.82
                ElseIf SPEED_STATE = 255 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.025 + 27.88
                Else
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.025 + 27.88
                End If
                ' Every sync offset in this block is positive, so the period is never zero when
                ' the frequency is taken.
                strTime = 1 / strTime * 1000
                strTime = ToRoundDown(strTime, 2)
                time_Label.Text = strTime & "kHz"
            End If
        ElseIf CAMERA_NAME = "TL-8K7ACL" Then
            If EXPC_STATE = 1 Then
                ' Only camera number 75 uses 0.2 µs ticks plus 2 for exposure. Other TL-8K7ACL
                ' units use 0.0117 µs ticks minus 2. The sync branch below uses 0.0117 for every
                ' camera number.
                If CAMERA_NO = 75 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 2
                Else
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.0117 - 2
                End If
                time_Label.Text = strTime & "usec"
            ElseIf SYNC_STATE = 2 Then
                ' Nine pairs of direction (0 to 2) and speed (0, 1 or 255) each have their own
                ' offset. Any other pair adds 12.41 µs. Example: a count of 1000 at direction 0,
                ' speed 0 gives 11.7 + 51.95 = 63.65 µs, or about 15.71 kHz.
                If SCAN_DIR_STATE = 0 And SPEED_STATE = 255 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.0117 + 25.98
                ElseIf SCAN_DIR_STATE = 0 And SPEED_STATE = 0 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.0117 + 51.95
                ElseIf SCAN_DIR_STATE = 0 And SPEED_STATE = 1 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.0117 + 24.44
                ElseIf SCAN_DIR_STATE = 1 And SPEED_STATE = 0 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.0117 + 26.35
                ElseIf SCAN_DIR_STATE = 1 And SPEED_STATE = 1 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.0117 + 12.41
                ElseIf SCAN_DIR_STATE = 1 And SPEED_STATE = 255 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.0117 + 13.3
                ElseIf SCAN_DIR_STATE = 2 And SPEED_STATE = 0 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.0117 + 82.52
                ElseIf SCAN_DIR_STATE = 2 And SPEED_STATE = 1 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.0117 + 48.54
                ElseIf SCAN_DIR_STATE = 2 And SPEED_STATE = 255 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.0117 + 51.57
                Else
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.0117 + 12.41
                End If
                strTime = 1 / strTime * 1000
                strTime = ToRoundDown(strTime, 2)
                time_Label.Text = strTime & "kHz"
            End If
        ElseIf CAMERA_NAME = "TLC-4K7ACL" Then
            If EXPC_STATE = 1 Then
                strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 2
                time_Label.Text = strTime & "usec"
            ElseIf SYNC_STATE = 2 Then
                ' For TLC-4K7ACL the speed code alone chooses the sync offset, and SCAN_DIR_STATE
                ' is not read. Several codes share a value: 158 and 2 add 24.45, 159 and 9 add
                ' 25.98, and 160 and 3 add 41.56. Codes not listed add 27.88.
                If SPEED_STATE = 41 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 48.54
                ElseIf SPEED_STATE = 42 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 51.58
                ElseIf SPEED_STATE = 43 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 82.53
                ElseIf SPEED_STATE = 158 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 24.45
                ElseIf SPEED_STATE = 159 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 25.98
                ElseIf SPEED_STATE = 160 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 41.56
                ElseIf SPEED_STATE = 155 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 12.41
                ElseIf SPEED_STATE = 156 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 13.31
                ElseIf SPEED_STATE = 157 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 21.08
                ElseIf SPEED_STATE = 2 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 24.45
                ElseIf SPEED_STATE = 9 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 25.98
                ElseIf SPEED_STATE = 3 Then
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 41.56
                Else
                    ' Example: bars 0 and 100 with an unlisted speed code give 20 + 27.88 = 47.88
                    ' µs, about 20.89 kHz.
                    strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.2 + 27.88
                End If
                strTime = 1 / strTime * 1000
                strTime = ToRoundDown(strTime, 2)
                time_Label.Text = strTime & "kHz"
            End If
        Else
            ' Any camera name not matched above uses 0.04 µs ticks. Exposure has no offset here,
            ' so both bars at 0 show 0usec.
            If EXPC_STATE = 1 Then
                strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.04
                time_Label.Text = strTime & "usec"
            ElseIf SYNC_STATE = 2 Then
                ' The 22 µs sync offset keeps the period above zero. A count of 0 gives 1000 / 22,
                ' about 45.45 kHz before ToRoundDown.
                strTime = (exposureScrollBar.Value * 256 + exposureScrollBar2.Value) * 0.04 + 22
                strTime = 1 / strTime * 1000
                strTime = ToRoundDown(strTime, 2)
                time_Label.Text = strTime & "kHz"
            End If
        End If
    End Sub

End Class
