''' <summary>
''' Handles the lottery window's events. Checking a grid's radio button writes that grid's highest
''' number (maxnum) and pick count (Chisla) into shared state and reshapes the box grid. Button1
''' draws only when the ticked count equals Chisla, and Button2 clears the sheet.
''' </summary>
Public Class Form1

    ' The window starts on the 6-of-49 grid.
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RadioButton1.Checked = True
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        ' Switching grids also raises this event on the button that is losing its check, and this
        ' test stops that call from overwriting the new grid's values.
        If RadioButton1.Checked = True Then
            maxnum = 49
            Chisla = 6
            Call SetCheckbox649()
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            maxnum = 42
            Chisla = 6
            Call SetCheckbox642()
        End If
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            maxnum = 35
            Chisla = 5
            Call SetCheckbox535()
        End If
    End Sub

    ' Draws only when the grid's count of numbers is ticked.
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call CheckForNum()
        ' For example, on 5 of 35 with six boxes ticked, 6 <> 5, so the message shows and no draw
        ' happens.
        If CountNumbers <> Chisla Then
            MsgBox("Отбележете " & Chisla & " числа !", MsgBoxStyle.Exclamation, "ТОТО")
        Else
            Call Toto()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Call EraseShet()
    End Sub

End Class
