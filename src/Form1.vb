''' <summary>
''' Runs a dice roll on a form. A click on either picture box or the Enter key resets the count and
''' enables both timers. Timer1 shows a random face on each tick and stops itself after five. Timer2
''' jiggles the die sideways only while Timer1 is still enabled. Once Timer1 stops, Timer2 puts the
''' die back at x = 53 and stops too.
''' </summary>
Public Class Form1
    Public facesShown As Integer = 0
    Public die As String
    Public shakeDirection As String
    Public shakeOffset As String
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        MsgBox("Developed by Jane Doe. jane.doe@example.com." + vbCr + "Sample Studio. www.sample.example")

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        facesShown += 1


10:     Randomize()
        ' Rnd() is in [0, 1), so Int(Rnd() * 6) is 0 to 5. For example, 0.73 * 6 = 4.38 gives 4,
        ' which selects resource _5.
        die = Int(Rnd() * 6)
        If die = 0 Then
            PictureBox1.Image = My.Resources._1
        End If
        If die = 1 Then
            PictureBox1.Image = My.Resources._2
        End If
        If die = 2 Then
            PictureBox1.Image = My.Resources._3
        End If
        If die = 3 Then
            PictureBox1.Image = My.Resources._4
        End If
        If die = 4 Then
            PictureBox1.Image = My.Resources._5
        End If
        If die = 5 Then
            PictureBox1.Image = My.Resources._6
        End If


        If die > 5 Then
            GoTo 10
        End If

        ' facesShown starts counting from 0 whenever a roll begins, so the fifth tick's face stays
        ' shown as the result.
        If facesShown = 5 Then
            Timer1.Enabled = False
        Else

        End If
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' Resetting facesShown before enabling Timer1 is what makes the five-tick limit hold again
        ' on each new roll.
        facesShown = 0
        shakeDirection = 0
        Timer1.Enabled = True
        Timer2.Enabled = True
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        ' Left is reset to 53 before each offset, so shakes don't accumulate. For example, offset
        ' 20 to the left gives Left = 33 for that tick only.
        PictureBox1.Left = 53
        If Timer1.Enabled = False Then
            Timer2.Enabled = False
            PictureBox1.Left = 53
        Else

            Randomize()

            ' shakeDirection picks left (1) or right (2); shakeOffset is 10 to 34 pixels.
            shakeDirection = Int(Rnd() * 2) + 1
            shakeOffset = Int(Rnd() * 25) + 10

            If shakeDirection = 1 Then

                PictureBox1.Left = PictureBox1.Left - Val(shakeOffset)
            End If
            If shakeDirection = 2 Then

                PictureBox1.Left = PictureBox1.Left + Val(shakeOffset)

            End If
        End If

    End Sub

    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Up Then
        End If
        If e.KeyCode = Keys.Down Then
        End If
        If e.KeyCode = Keys.Left Then
        End If
        If e.KeyCode = Keys.Right Then
        End If
        ' Enter starts a roll the same way a click on either picture box does.
        If e.KeyCode = Keys.Enter Then

            facesShown = 0
            shakeDirection = 0
            Timer1.Enabled = True
            Timer2.Enabled = True

        End If
    End Sub


    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        facesShown = 0
        shakeDirection = 0
        Timer1.Enabled = True
        Timer2.Enabled = True
    End Sub
End Class
