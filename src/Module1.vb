''' <summary>
''' Runs a lottery draw on Form1 and scores the player's check-box picks against it, keeping running
''' tallies of draws with 3, 4, 5 and 6 matches. Toto drives one round. Generate091 to Generate096
''' fill simvol1 onward in slot order, and each rejects values equal to earlier slots. SelectN then
''' walks boxes 1 to 49, and for each checked box it sets Num and calls Comparation, which raises
''' equally and moves the Win counters. All state lives in module-level String fields shared by
''' these functions, so numbers are held as text and converted for arithmetic and numeric
''' comparisons. The SetCheckbox functions fit the grid to a 49-, 42- or 35-number game, and
''' EraseShet clears the tallies, the try count and the picks.
''' </summary>
Module Module1

    ''' <summary>
    ''' Count of checked boxes. SelectN and CheckForNum set it to 0 and add 1 for each checked box.
    ''' </summary>
    Public CountNumbers As String
    ''' <summary>
    ''' Matches found in the current draw, held as text. SelectN zeroes it, Comparation adds 1 per
    ''' matching pick, and Toto shows it after the round.
    ''' </summary>
    Public equally As String
    ''' <summary>
    ''' Clock-based offset added to each random draw by the Generate functions, read again before
    ''' every attempt.
    ''' </summary>
    Public N2 As String
    ''' <summary>
    ''' The drawn numbers in slot order, held as text. simvol6 is drawn only when maxnum is 49 or
    ''' 42, and each Generate function keeps its slot distinct from the lower slots.
    ''' </summary>
    Public simvol1 As String
    Public simvol2 As String
    Public simvol3 As String
    Public simvol4 As String
    Public simvol5 As String
    Public simvol6 As String
    ''' <summary>
    ''' Win3 to Win6 count the draws whose match total was 3, 4, 5 or 6. EraseShet sets them back
    ''' to 0.
    ''' </summary>
    Public Win3 As String = 0
    Public Win4 As String = 0
    Public Win5 As String = 0
    Public Win6 As String = 0
    ''' <summary>
    ''' Highest number in the current game. Toto and Comparation act only when it is 49, 42 or 35.
    ''' It is text and is converted to a number when compared with those values or multiplied.
    ''' </summary>
    Public maxnum As String
    ''' <summary>
    ''' Match total that brings up the jackpot box in Comparation, compared as text with equally.
    ''' </summary>
    Public Chisla As String
    ''' <summary>
    ''' The pick under test. SelectN sets it right before each Comparation call, which reads it.
    ''' </summary>
    Public Num As String
    ''' <summary>
    ''' Rounds played since the last EraseShet; Toto adds 1 per call.
    ''' </summary>
    Public Trys As String = 0


    ''' <summary>
    ''' Runs one round: six numbers for 49 and 42, five for 35. The generators must run in slot
    ''' order, because each checks only against lower slots. SelectN must follow the draw, since it
    ''' compares the picks with the slots just filled. If maxnum is none of the three values,
    ''' nothing is drawn, yet the match label and try count are still updated, and the label shows
    ''' equally as left by the last call.
    ''' </summary>
    Function Toto() As Integer
        If maxnum = 49 Then
            Call Generate091()
            Call Generate092()
            Call Generate093()
            Call Generate094()
            Call Generate095()
            Call Generate096()
            Call SelectN()
            ' Shows the slots in drawing order, two spaces apart, not sorted.
            Form1.lblGenNumber.Text = simvol1 & "  " & simvol2 & "  " & simvol3 & "  " & simvol4 & "  " & simvol5 & "  " & simvol6
        End If
        If maxnum = 42 Then
            Call Generate091()
            Call Generate092()
            Call Generate093()
            Call Generate094()
            Call Generate095()
            Call Generate096()
            Call SelectN()
            Form1.lblGenNumber.Text = simvol1 & "  " & simvol2 & "  " & simvol3 & "  " & simvol4 & "  " & simvol5 & "  " & simvol6
        End If
        If maxnum = 35 Then
            Call Generate091()
            Call Generate092()
            Call Generate093()
            Call Generate094()
            Call Generate095()
            ' In the five-number game Comparation ignores simvol6, so a value left from an earlier
            ' six-number draw cannot score.
            Call SelectN()
            Form1.lblGenNumber.Text = simvol1 & "  " & simvol2 & "  " & simvol3 & "  " & simvol4 & "  " & simvol5
        End If
        Form1.lblCombinations.Text = "Брой улучени : " & equally
        ' Trys is text, so + 1 converts it to a number and back: "4" becomes 5 and is stored as
        ' "5".
        Trys = Trys + 1
        Form1.lblTry.Text = "Опити : " & Trys
    End Function

    ''' <summary>
    ''' Counts the checked boxes among all 49 into CountNumbers, after setting it and equally to 0.
    ''' Boxes hidden by SetCheckbox642 or SetCheckbox535 were unchecked there, so they add nothing.
    ''' </summary>
    Function CheckForNum() As Integer
        CountNumbers = 0
        equally = 0
        If Form1.CheckBox1.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox2.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox3.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox4.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox5.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox6.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox7.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox8.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox9.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox10.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox11.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox12.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox13.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox14.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox15.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox16.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox17.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox18.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox19.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox20.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox21.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox22.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox23.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox24.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox25.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox26.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox27.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox28.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox29.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox30.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox31.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox32.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox33.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox34.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox35.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox36.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox37.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox38.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox39.Checked = True Then
            Num = 39
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox40.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox41.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox42.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox43.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox44.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox45.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox46.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox47.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox48.Checked = True Then CountNumbers = CountNumbers + 1
        If Form1.CheckBox49.Checked = True Then CountNumbers = CountNumbers + 1
    End Function

    ''' <summary>
    ''' Scores the picks against the current draw. CountNumbers and equally are zeroed first so
    ''' totals from an earlier draw do not carry over. Boxes 1 to 49 are then tested in ascending
    ''' order. Example: picks 3, 9, 20 and 41 against a draw holding 3, 20 and 41 give equally 1, 1,
    ''' 2, 3, and CountNumbers ends at 4.
    ''' </summary>
    Function SelectN() As Integer
        CountNumbers = 0
        equally = 0
        If Form1.CheckBox1.Checked = True Then
            ' Num must be set before Comparation runs, because Comparation reads it rather than
            ' taking an argument.
            Num = 1
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox2.Checked = True Then
            Num = 2
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox3.Checked = True Then
            Num = 3
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox4.Checked = True Then
            Num = 4
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox5.Checked = True Then
            Num = 5
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox6.Checked = True Then
            Num = 6
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox7.Checked = True Then
            Num = 7
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox8.Checked = True Then
            Num = 8
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox9.Checked = True Then
            Num = 9
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox10.Checked = True Then
            Num = 10
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox11.Checked = True Then
            Num = 11
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox12.Checked = True Then
            Num = 12
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox13.Checked = True Then
            Num = 13
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox14.Checked = True Then
            Num = 14
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox15.Checked = True Then
            Num = 15
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox16.Checked = True Then
            Num = 16
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox17.Checked = True Then
            Num = 17
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox18.Checked = True Then
            Num = 18
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox19.Checked = True Then
            Num = 19
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox20.Checked = True Then
            Num = 20
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox21.Checked = True Then
            Num = 21
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox22.Checked = True Then
            Num = 22
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox23.Checked = True Then
            Num = 23
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox24.Checked = True Then
            Num = 24
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox25.Checked = True Then
            Num = 25
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox26.Checked = True Then
            Num = 26
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox27.Checked = True Then
            Num = 27
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox28.Checked = True Then
            Num = 28
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox29.Checked = True Then
            Num = 29
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox30.Checked = True Then
            Num = 30
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox31.Checked = True Then
            Num = 31
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox32.Checked = True Then
            Num = 32
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox33.Checked = True Then
            Num = 33
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox34.Checked = True Then
            Num = 34
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox35.Checked = True Then
            Num = 35
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        ' Boxes 36 to 49 are hidden in the smaller games. Checked is read whether or not a box is
        ' visible, and these boxes score nothing there only because the SetCheckbox functions
        ' uncheck them when hiding them.
        If Form1.CheckBox36.Checked = True Then
            Num = 36
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox37.Checked = True Then
            Num = 37
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox38.Checked = True Then
            Num = 38
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox39.Checked = True Then
            Num = 39
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox40.Checked = True Then
            Num = 40
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox41.Checked = True Then
            Num = 41
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox42.Checked = True Then
            Num = 42
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox43.Checked = True Then
            Num = 43
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox44.Checked = True Then
            Num = 44
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox45.Checked = True Then
            Num = 45
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox46.Checked = True Then
            Num = 46
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox47.Checked = True Then
            Num = 47
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox48.Checked = True Then
            Num = 48
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If
        If Form1.CheckBox49.Checked = True Then
            Num = 49
            Call Comparation()
            CountNumbers = CountNumbers + 1
        End If

    End Function

    ''' <summary>
    ''' Draws the first slot. Button1 is disabled for the attempt and enabled again only once a
    ''' value is accepted.
    ''' </summary>
    Function Generate091() As Integer
        Form1.Button1.Enabled = False
        ' A statement that fails passes on to the next one instead of raising.
        On Error Resume Next
        Dim i As Integer
        For i = 1 To 49
            ' Taking 1 off i cancels the increment made by Next, so i stays at 1 and the loop
            ' repeats until Exit For; the bound of 49 is never reached.
            i = i - 1
            ' TimeString has the form HH:mm:ss. Character 7 is the last digit of the seconds, so N2
            ' runs from 0 to 9.
            N2 = Val(TimeString(7))
            ' Rnd(1) returns a value in [0, 1), so maxnum * Rnd(1) lies in [0, maxnum), and adding
            ' N2 of 0 to 9 widens the result after Int to 0 through maxnum + 8. Example: maxnum
            ' 49, Rnd 0.5 and N2 4 give Int(28.5) = 28.
            simvol1 = CInt(Int(maxnum * Rnd(1) + N2))
            ' Values of 0 or above maxnum are rejected and drawn again. Both sides go through
            ' CDbl, so the bound is compared as a number, not as text.
            If simvol1 <> 0 And CDbl(simvol1) <= CDbl(maxnum) Then
                Form1.Button1.Enabled = True
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Same retry loop as Generate091, with one more rule: the value must differ from simvol1, so
    ''' Generate091 has to run first in the round.
    ''' </summary>
    Function Generate092() As Integer
        Form1.Button1.Enabled = False
        On Error Resume Next
        Dim i As Integer
        For i = 1 To 49
            i = i - 1
            N2 = Val(TimeString(7))
            simvol2 = CInt(Int(maxnum * Rnd(1) + N2))
            ' The slots are compared as stored text. Both come from CInt, so equal numbers give
            ' equal text such as "28".
            If simvol2 <> 0 And CDbl(simvol2) <= CDbl(maxnum) And simvol1 <> simvol2 Then
                Form1.Button1.Enabled = True
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Third slot, which must differ from the first two; it relies on Generate091 and Generate092
    ''' having run in this round.
    ''' </summary>
    Function Generate093() As Integer
        Form1.Button1.Enabled = False
        On Error Resume Next
        Dim i As Integer
        For i = 1 To 49
            i = i - 1
            N2 = Val(TimeString(7))
            simvol3 = CInt(Int(maxnum * Rnd(1) + N2))
            If simvol3 <> 0 And CDbl(simvol3) <= CDbl(maxnum) And simvol3 <> simvol1 And simvol3 <> simvol2 Then
                Form1.Button1.Enabled = True
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Fourth slot, kept distinct from slots one to three.
    ''' </summary>
    Function Generate094() As Integer
        Form1.Button1.Enabled = False
        On Error Resume Next
        Dim i As Integer
        For i = 1 To 49
            i = i - 1
            N2 = Val(TimeString(7))
            simvol4 = CInt(Int(maxnum * Rnd(1) + N2))
            If simvol4 <> 0 And CDbl(simvol4) <= CDbl(maxnum) And simvol4 <> simvol1 And simvol4 <> simvol2 And simvol4 <> simvol3 Then
                Form1.Button1.Enabled = True
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Fifth slot, kept distinct from slots one to four; in the 35-number game it is the last one
    ''' drawn.
    ''' </summary>
    Function Generate095() As Integer
        Form1.Button1.Enabled = False
        On Error Resume Next
        Dim i As Integer
        For i = 1 To 49
            i = i - 1
            N2 = Val(TimeString(7))
            simvol5 = CInt(Int(maxnum * Rnd(1) + N2))
            If simvol5 <> 0 And CDbl(simvol5) <= CDbl(maxnum) And simvol5 <> simvol1 And simvol5 <> simvol2 And simvol5 <> simvol3 And simvol5 <> simvol4 Then
                Form1.Button1.Enabled = True
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Sixth slot, kept distinct from the other five; Toto calls it only when maxnum is 49 or 42.
    ''' </summary>
    Function Generate096() As Integer
        Form1.Button1.Enabled = False
        On Error Resume Next
        Dim i As Integer
        For i = 1 To 49
            i = i - 1
            N2 = Val(TimeString(7))
            simvol6 = CInt(Int(maxnum * Rnd(1) + N2))
            If simvol6 <> 0 And CDbl(simvol6) <= CDbl(maxnum) And simvol6 <> simvol1 And simvol6 <> simvol2 And simvol6 <> simvol3 And simvol6 <> simvol4 And simvol6 <> simvol5 Then
                Form1.Button1.Enabled = True
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Compares Num with the drawn slots and adds 1 to equally for each slot holding the same text.
    ''' The slots of one round are distinct, so one call adds at most 1. before keeps the total at
    ''' entry, so the jackpot and tally steps run only when this call added a match.
    ''' </summary>
    Function Comparation() As Integer
        Dim before As String = equally
        If maxnum = 49 Then
            ' Num and the slots are both text, so this is a string comparison: Num 7 is stored as
            ' "7" and matches a slot holding "7".
            If Num = simvol1 Then equally = equally + 1
            If Num = simvol2 Then equally = equally + 1
            If Num = simvol3 Then equally = equally + 1
            If Num = simvol4 Then equally = equally + 1
            If Num = simvol5 Then equally = equally + 1
            If Num = simvol6 Then equally = equally + 1
        End If
        If maxnum = 42 Then
            If Num = simvol1 Then equally = equally + 1
            If Num = simvol2 Then equally = equally + 1
            If Num = simvol3 Then equally = equally + 1
            If Num = simvol4 Then equally = equally + 1
            If Num = simvol5 Then equally = equally + 1
            If Num = simvol6 Then equally = equally + 1
        End If
        ' The 35-number game draws five slots, so simvol6 is left out here.
        If maxnum = 35 Then
            If Num = simvol1 Then equally = equally + 1
            If Num = simvol2 Then equally = equally + 1
            If Num = simvol3 Then equally = equally + 1
            If Num = simvol4 Then equally = equally + 1
            If Num = simvol5 Then equally = equally + 1
        End If
        ' Only the call that raises the running total moves a counter or shows the jackpot box,
        ' so a total is counted once on the call where it is reached. A higher total takes the
        ' draw back from the counter below it, so each draw counts once, under its final total.
        If equally = before Then Exit Function
        ' The box appears on the call where equally first equals Chisla. Later calls in the same
        ' round push equally past it, so the box does not show again.
        If equally = Chisla Then MsgBox("ДЖАКПОТ !", MsgBoxStyle.Information, "ТОТО")
        ' Example: with picks 3, 9, 20 and 41 all drawn, equally reaches 3 at Num 20, adding 1 to
        ' Win3. It then reaches 4 at Num 41, moving that draw to Win4, so the round nets Win4 + 1.
        If equally = 3 Then
            Win3 = Win3 + 1
            Call CountWins()
        End If
        If equally = 4 Then
            Win4 = Win4 + 1
            Win3 = Win3 - 1
            Call CountWins()
        End If
        If equally = 5 Then
            Win5 = Win5 + 1
            Win4 = Win4 - 1
            Call CountWins()
        End If
        If equally = 6 Then
            Win6 = Win6 + 1
            Win5 = Win5 - 1
            Call CountWins()
        End If
    End Function

    ''' <summary>
    ''' Copies the four tallies to status labels 3, 5, 7 and 9, for 3 to 6 matches. Comparation
    ''' calls it after each change, and EraseShet after resetting.
    ''' </summary>
    Function CountWins() As Integer
        Form1.ToolStripStatusLabel3.Text = Win3
        Form1.ToolStripStatusLabel5.Text = Win4
        Form1.ToolStripStatusLabel7.Text = Win5
        Form1.ToolStripStatusLabel9.Text = Win6
    End Function

    ''' <summary>
    ''' Shows boxes 36 to 49 for the 49-number game. Boxes 1 to 35 and every Checked state are left
    ''' as they are.
    ''' </summary>
    Function SetCheckbox649() As Integer
        Form1.CheckBox36.Visible = True
        Form1.CheckBox37.Visible = True
        Form1.CheckBox38.Visible = True
        Form1.CheckBox39.Visible = True
        Form1.CheckBox40.Visible = True
        Form1.CheckBox41.Visible = True
        Form1.CheckBox42.Visible = True
        Form1.CheckBox43.Visible = True
        Form1.CheckBox44.Visible = True
        Form1.CheckBox45.Visible = True
        Form1.CheckBox46.Visible = True
        Form1.CheckBox47.Visible = True
        Form1.CheckBox48.Visible = True
        Form1.CheckBox49.Visible = True
    End Function

    ''' <summary>
    ''' Fits the grid to 42 numbers: shows 36 to 42, and hides and unchecks 43 to 49. SelectN reads
    ''' Checked on hidden boxes too, so a leftover pick above 42 would otherwise still be compared.
    ''' </summary>
    Function SetCheckbox642() As Integer
        Form1.CheckBox36.Visible = True
        Form1.CheckBox37.Visible = True
        Form1.CheckBox38.Visible = True
        Form1.CheckBox39.Visible = True
        Form1.CheckBox40.Visible = True
        Form1.CheckBox41.Visible = True
        Form1.CheckBox42.Visible = True
        Form1.CheckBox43.Visible = False
        Form1.CheckBox44.Visible = False
        Form1.CheckBox45.Visible = False
        Form1.CheckBox46.Visible = False
        Form1.CheckBox47.Visible = False
        Form1.CheckBox48.Visible = False
        Form1.CheckBox49.Visible = False
        Form1.CheckBox43.Checked = False
        Form1.CheckBox44.Checked = False
        Form1.CheckBox45.Checked = False
        Form1.CheckBox46.Checked = False
        Form1.CheckBox47.Checked = False
        Form1.CheckBox48.Checked = False
        Form1.CheckBox49.Checked = False
    End Function

    ''' <summary>
    ''' Fits the grid to 35 numbers by hiding and unchecking 36 to 49, which keeps them out of
    ''' SelectN as in SetCheckbox642.
    ''' </summary>
    Function SetCheckbox535() As Integer
        Form1.CheckBox36.Visible = False
        Form1.CheckBox37.Visible = False
        Form1.CheckBox38.Visible = False
        Form1.CheckBox39.Visible = False
        Form1.CheckBox40.Visible = False
        Form1.CheckBox41.Visible = False
        Form1.CheckBox42.Visible = False
        Form1.CheckBox43.Visible = False
        Form1.CheckBox44.Visible = False
        Form1.CheckBox45.Visible = False
        Form1.CheckBox46.Visible = False
        Form1.CheckBox47.Visible = False
        Form1.CheckBox48.Visible = False
        Form1.CheckBox49.Visible = False
        Form1.CheckBox36.Checked = False
        Form1.CheckBox37.Checked = False
        Form1.CheckBox38.Checked = False
        Form1.CheckBox39.Checked = False
        Form1.CheckBox40.Checked = False
        Form1.CheckBox41.Checked = False
        Form1.CheckBox42.Checked = False
        Form1.CheckBox43.Checked = False
        Form1.CheckBox44.Checked = False
        Form1.CheckBox45.Checked = False
        Form1.CheckBox46.Checked = False
        Form1.CheckBox47.Checked = False
        Form1.CheckBox48.Checked = False
        Form1.CheckBox49.Checked = False
    End Function

    ''' <summary>
    ''' Starts a fresh session. It zeroes the four tallies and Trys, refreshes their labels through
    ''' CountWins, and unchecks all 49 boxes. The drawn slots, equally, Chisla and maxnum are left
    ''' as they are, so the last draw stays on screen.
    ''' </summary>
    Function EraseShet() As Integer
        ' A failing assignment passes on to the next statement, so the remaining resets and
        ' unchecks still run.
        On Error Resume Next
        Win3 = 0
        Win4 = 0
        Win5 = 0
        Win6 = 0
        Trys = 0
        Form1.lblTry.Text = "Опити : " & Trys
        Call CountWins()

        ' Every box is unchecked, visible or not, so the next SelectN finds no pick until the
        ' player chooses again.
        Form1.CheckBox1.Checked = False
        Form1.CheckBox2.Checked = False
        Form1.CheckBox3.Checked = False
        Form1.CheckBox4.Checked = False
        Form1.CheckBox5.Checked = False
        Form1.CheckBox6.Checked = False
        Form1.CheckBox7.Checked = False
        Form1.CheckBox8.Checked = False
        Form1.CheckBox9.Checked = False
        Form1.CheckBox10.Checked = False
        Form1.CheckBox11.Checked = False
        Form1.CheckBox12.Checked = False
        Form1.CheckBox13.Checked = False
        Form1.CheckBox14.Checked = False
        Form1.CheckBox15.Checked = False
        Form1.CheckBox16.Checked = False
        Form1.CheckBox17.Checked = False
        Form1.CheckBox18.Checked = False
        Form1.CheckBox19.Checked = False
        Form1.CheckBox20.Checked = False
        Form1.CheckBox21.Checked = False
        Form1.CheckBox22.Checked = False
        Form1.CheckBox23.Checked = False
        Form1.CheckBox24.Checked = False
        Form1.CheckBox25.Checked = False
        Form1.CheckBox26.Checked = False
        Form1.CheckBox27.Checked = False
        Form1.CheckBox28.Checked = False
        Form1.CheckBox29.Checked = False
        Form1.CheckBox30.Checked = False
        Form1.CheckBox31.Checked = False
        Form1.CheckBox32.Checked = False
        Form1.CheckBox33.Checked = False
        Form1.CheckBox34.Checked = False
        Form1.CheckBox35.Checked = False
        Form1.CheckBox36.Checked = False
        Form1.CheckBox37.Checked = False
        Form1.CheckBox38.Checked = False
        Form1.CheckBox39.Checked = False
        Form1.CheckBox40.Checked = False
        Form1.CheckBox41.Checked = False
        Form1.CheckBox42.Checked = False
        Form1.CheckBox43.Checked = False
        Form1.CheckBox44.Checked = False
        Form1.CheckBox45.Checked = False
        Form1.CheckBox46.Checked = False
        Form1.CheckBox47.Checked = False
        Form1.CheckBox48.Checked = False
        Form1.CheckBox49.Checked = False

    End Function

End Module
