''' <summary>
''' On Down, Enter or Up, including Up, moves focus forward in tab order from the given control to
''' the next control whose TabStop is set. Any exception, such as GetNextControl returning Nothing
''' past the last control, sends focus to ControlloFinale instead.
''' </summary>
Public Class NextControllo


    Public Sub ControlloSuccessivo(ByVal e As System.Windows.Forms.KeyEventArgs, ByVal cMe As System.Windows.Forms.Form, ByVal Controllo As System.Windows.Forms.Control, ByVal ControlloFinale As System.Windows.Forms.Control)

        Dim PassaSuccessivo As Boolean = False

        Try

            Select Case e.KeyCode

                Case Keys.Down, Keys.Enter, Keys.Up

                    While PassaSuccessivo = False

                        Controllo = cMe.GetNextControl(Controllo, True)

                        If Controllo.TabStop = True Then
                            Controllo.Focus()
                            PassaSuccessivo = True
                        End If

                    End While

            End Select

        Catch em As Exception

            ControlloFinale.Focus()

        End Try

    End Sub

End Class
