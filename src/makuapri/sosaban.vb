' Animates two display elements on the hyoji form, syubetsu0 and ikisaki0, by stepping their Top
' positions toward an index chosen on this panel. Button1, and the private Zido routine that
' repeats its dispatch, read the chosen indexes and store several values in text controls on
' hyoji: the new index, a per-call step, a numeric state code, and sometimes a turning point or an
' intermediate stop. Each call of maku0, maku3 or maku4 (for syubetsu0) or of maku02 or maku41
' (for ikisaki0) advances one element by one step and moves the state along. The state returns to
' 0 once the target Top, minus the index times the pitch, is reached. All shared state lives in
' the Text of hyoji controls and is converted to and from Integer implicitly, so each of those
' controls must hold a numeric string or the conversion throws. The remaining handlers copy combo
' selections, configure or toggle hyoji.Timer6, switch forms and shrink this panel.
Namespace makuapri
Public Class sosaban
    ''' <summary>
    ''' Stores the newly selected index as text in sentaku0, where Button1 and Zido read it back as
    ''' sen0. When the selection is cleared, SelectedIndex is -1 and "-1" is written.
    ''' </summary>
    Private Sub syubetu00_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles syubetu00.SelectedIndexChanged
        Dim oo As Integer
        oo = syubetu00.SelectedIndex
        sentaku0.Text = oo
    End Sub

    ''' <summary>
    ''' Mirror of the handler above for the second element: the index lands in sentaku1 and is read
    ''' back as sen1.
    ''' </summary>
    Private Sub ikisaki00_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ikisaki00.SelectedIndexChanged
        Dim oo As Integer
        oo = ikisaki00.SelectedIndex
        sentaku1.Text = oo
    End Sub
    ''' <summary>
    ''' Performs one motion step of syubetsu0 per call, chosen by the state code in hyoji.makudoflg.
    ''' It handles codes 1, 2, 3, 5, 6, 51, 53, 11, 21, 12 and 22. Any other code, including the
    ''' idle 0, falls through every test, leaves Top alone and changes nothing. Every branch adds
    ''' the current hyoji.syuzoka value to Top, or changes the state when its limit test passes.
    ''' </summary>
    Public Sub maku0()
        ' Code 99 freezes the element before any control is read. The string-to-number comparison
        ' throws if makudoflg holds non-numeric text.
        If hyoji.makudoflg.Text = 99 Then Exit Sub
        Dim w1, w2, a1, maxi1, syuima1, idou1, torikome, syoudo, M1, zahyouS1 As Integer
        ' Llist1 entries 3 and 8 are summed into the pitch, the distance Top moves per index. The
        ' Object items are converted to Integer implicitly.
        syoudo = hyoji.Llist1.Items.Item(3)
        torikome = hyoji.Llist1.Items.Item(8)
        w2 = hyoji.makudoflg.Text
        maxi1 = syoudo + torikome
        syuima1 = hyoji.syuima.Text
        ' The target Top is minus pitch times the current index, which Button1 has already set to
        ' the new selection. Example: entries of 40 and 10 with syuima 2 give (40 + 10) * 2 * -1 =
        ' -100.
        maxi1 = maxi1 * syuima1 * -1
        zahyouS1 = hyoji.zahyoS.Text
        ' State 1 moves upward, with Button1 having set the step to -1. The comparison uses <=, so
        ' a step that jumps past the target still ends the run.
        If w2 = 1 Then
            w1 = hyoji.syubetsu0.Top
            idou1 = hyoji.syuzoka.Text
            If w1 <= maxi1 Then
                ' Resetting the step to 0 along with the state keeps a later state that reuses
                ' syuzoka from inheriting this run's direction.
                hyoji.makudoflg.Text = 0
                hyoji.syuzoka.Text = 0
                Exit Sub
            Else
                hyoji.syubetsu0.Top = w1 + idou1
                Exit Sub
            End If
            Exit Sub
        End If
        ' State 2 is the first leg of a move to an equal or lower index: it rises until Top
        ' reaches zahyoS, one pitch beyond the old index.
        If w2 = 2 Then
            w1 = hyoji.syubetsu0.Top
            idou1 = hyoji.syuzoka.Text
            If w1 <= zahyouS1 Then
                ' At the turning point the state becomes 3 and the step flips to +1, so the
                ' element runs back down toward the new target.
                hyoji.makudoflg.Text = 3
                hyoji.syuzoka.Text = 1
                Exit Sub
            Else
                hyoji.syubetsu0.Top = w1 + idou1
                Exit Sub
            End If
            Exit Sub
        End If
        ' State 3 descends until Top is at or below the screen position of the new index (Top >=
        ' maxi1) and then goes idle.
        If w2 = 3 Then
            w1 = hyoji.syubetsu0.Top
            idou1 = hyoji.syuzoka.Text
            If w1 >= maxi1 Then
                hyoji.makudoflg.Text = 0
                hyoji.syuzoka.Text = 0
                Exit Sub
            Else
                hyoji.syubetsu0.Top = w1 + idou1
                Exit Sub
            End If
            Exit Sub
        End If
        ' States 5 and 6 are the direct upward and downward runs set when the selector passes ikS
        ' = 1; they share the end tests of states 1 and 3.
        If w2 = 5 Then
            w1 = hyoji.syubetsu0.Top
            idou1 = hyoji.syuzoka.Text
            If w1 <= maxi1 Then
                hyoji.makudoflg.Text = 0
                hyoji.syuzoka.Text = 0
                Exit Sub
            Else
                hyoji.syubetsu0.Top = w1 + idou1
                Exit Sub
            End If
            Exit Sub
        End If
        If w2 = 6 Then
            w1 = hyoji.syubetsu0.Top
            idou1 = hyoji.syuzoka.Text
            If w1 >= maxi1 Then
                hyoji.makudoflg.Text = 0
                hyoji.syuzoka.Text = 0
                Exit Sub
            Else
                hyoji.syubetsu0.Top = w1 + idou1
                Exit Sub
            End If
            Exit Sub
        End If

        ' State 51 moves up with an intermediate stop stored in syuM. The final-target test runs
        ' first, so a target nearer than syuM finishes the run outright.
        If w2 = 51 Then
            w1 = hyoji.syubetsu0.Top
            idou1 = hyoji.syuzoka.Text
            M1 = hyoji.syuM.Text
            If w1 <= maxi1 Then
                hyoji.makudoflg.Text = 0
                hyoji.syuzoka.Text = 0
            Else
                ' On reaching syuM the state becomes 52 and hyoji.Timer7 is enabled. This routine
                ' has no branch for 52, so the element stays put until another code is written
                ' into makudoflg.
                If w1 <= M1 Then
                    hyoji.makudoflg.Text = 52
                    hyoji.Timer7.Enabled = True
                Else
                    hyoji.syubetsu0.Top = w1 + idou1
                End If
            End If
            Exit Sub
        End If
        ' State 53 is the downward counterpart of 51. It uses >= tests, and reaching syuM gives
        ' code 54 and enables the same Timer7.
        If w2 = 53 Then
            w1 = hyoji.syubetsu0.Top
            idou1 = hyoji.syuzoka.Text
            M1 = hyoji.syuM.Text
            If w1 >= maxi1 Then
                hyoji.makudoflg.Text = 0
                hyoji.syuzoka.Text = 0
            Else
                If w1 >= M1 Then
                    hyoji.makudoflg.Text = 54
                    hyoji.Timer7.Enabled = True
                Else
                    hyoji.syubetsu0.Top = w1 + idou1
                End If
            End If
            Exit Sub
        End If
        ' States 11 and 21 are the second legs of the ikS = 4 sequence handled by maku3, repeated
        ' here. They advance the state without touching syuzoka, so the direction is whatever step
        ' is already stored.
        If w2 = 11 Then
            w1 = hyoji.syubetsu0.Top
            idou1 = hyoji.syuzoka.Text
            ' The strict > here, and the < in state 21, mean a Top exactly on the target keeps
            ' moving one more step before the state changes.
            If w1 > maxi1 Then
                hyoji.makudoflg.Text = 12
                Exit Sub
            Else
                hyoji.syubetsu0.Top = w1 + idou1
                Exit Sub
            End If
        End If
        If w2 = 21 Then
            w1 = hyoji.syubetsu0.Top
            idou1 = hyoji.syuzoka.Text
            If w1 < maxi1 Then
                hyoji.makudoflg.Text = 22
                Exit Sub
            Else
                hyoji.syubetsu0.Top = w1 + idou1
                Exit Sub
            End If
        End If
        ' States 12 and 22 end the ikS = 4 sequence: once the target is met in the tested
        ' direction, the state and step both return to 0.
        If w2 = 12 Then
            w1 = hyoji.syubetsu0.Top
            idou1 = hyoji.syuzoka.Text
            If w1 <= maxi1 Then
                hyoji.makudoflg.Text = 0
                hyoji.syuzoka.Text = 0
                Exit Sub
            Else
                hyoji.syubetsu0.Top = w1 + idou1
                Exit Sub
            End If
            Exit Sub
        End If
        If w2 = 22 Then
            w1 = hyoji.syubetsu0.Top
            idou1 = hyoji.syuzoka.Text
            If w1 >= maxi1 Then
                hyoji.makudoflg.Text = 0
                hyoji.syuzoka.Text = 0
                Exit Sub
            Else
                hyoji.syubetsu0.Top = w1 + idou1
                Exit Sub
            End If
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same state machine as maku0, applied to ikisaki0. It uses makudoflg2 for the state, ikizoka
    ''' for the step, ikiima for the index, zahyoI for the turning point, ikiM for the intermediate
    ''' stop and Timer8 for the pause.
    ''' </summary>
    Public Sub maku02()
        If hyoji.makudoflg2.Text = 99 Then Exit Sub
        Dim w0, w5, a2, maxi2, syuima2, idou2, torikome, ikisaki, M2, zahyouI1 As Integer
        ' The pitch for this element is Llist1 entry 5 plus the shared entry 8. Example: 30 and 10
        ' with ikiima 3 give a target Top of -120.
        ikisaki = hyoji.Llist1.Items.Item(5)
        torikome = hyoji.Llist1.Items.Item(8)
        w5 = hyoji.makudoflg2.Text
        maxi2 = ikisaki + torikome
        syuima2 = hyoji.ikiima.Text
        maxi2 = maxi2 * syuima2 * -1
        zahyouI1 = hyoji.zahyoI.Text
        If w5 = 1 Then
            w0 = hyoji.ikisaki0.Top
            idou2 = hyoji.ikizoka.Text
            If w0 <= maxi2 Then
                hyoji.makudoflg2.Text = 0
                hyoji.ikizoka.Text = 0
                Exit Sub
            Else
                hyoji.ikisaki0.Top = w0 + idou2
                Exit Sub
            End If
            Exit Sub
        End If
        ' State 2 rises to zahyoI and then becomes state 3 with step +1, exactly as for the first
        ' element.
        If w5 = 2 Then
            w0 = hyoji.ikisaki0.Top
            idou2 = hyoji.ikizoka.Text
            If w0 <= zahyouI1 Then
                hyoji.makudoflg2.Text = 3
                hyoji.ikizoka.Text = 1
                Exit Sub
            Else
                hyoji.ikisaki0.Top = w0 + idou2
                Exit Sub
            End If
            Exit Sub
        End If
        If w5 = 3 Then
            w0 = hyoji.ikisaki0.Top
            idou2 = hyoji.ikizoka.Text
            If w0 >= maxi2 Then
                hyoji.makudoflg2.Text = 0
                hyoji.ikizoka.Text = 0
                Exit Sub
            Else
                hyoji.ikisaki0.Top = w0 + idou2
                Exit Sub
            End If
            Exit Sub
        End If
        If w5 = 5 Then
            w0 = hyoji.ikisaki0.Top
            idou2 = hyoji.ikizoka.Text
            If w0 <= maxi2 Then
                hyoji.makudoflg2.Text = 0
                hyoji.ikizoka.Text = 0
                Exit Sub
            Else
                hyoji.ikisaki0.Top = w0 + idou2
                Exit Sub
            End If
            Exit Sub
        End If
        If w5 = 6 Then
            w0 = hyoji.ikisaki0.Top
            idou2 = hyoji.ikizoka.Text
            If w0 >= maxi2 Then
                hyoji.makudoflg2.Text = 0
                hyoji.ikizoka.Text = 0
                Exit Sub
            Else
                hyoji.ikisaki0.Top = w0 + idou2
                Exit Sub
            End If
            Exit Sub
        End If

        ' The final-target test comes before the ikiM test, so a near target finishes without the
        ' pause at code 52.
        If w5 = 51 Then
            w0 = hyoji.ikisaki0.Top
            idou2 = hyoji.ikizoka.Text
            M2 = hyoji.ikiM.Text
            If w0 <= maxi2 Then
                hyoji.makudoflg2.Text = 0
                hyoji.ikizoka.Text = 0
                Exit Sub
            Else
                ' Reaching ikiM sets code 52 and enables Timer8. No branch here handles 52, so the
                ' motion stops until another code is stored.
                If w0 <= M2 Then
                    hyoji.makudoflg2.Text = 52
                    hyoji.Timer8.Enabled = True
                Else
                    hyoji.ikisaki0.Top = w0 + idou2
                End If
            End If
            Exit Sub
        End If
        If w5 = 53 Then
            w0 = hyoji.ikisaki0.Top
            idou2 = hyoji.ikizoka.Text
            M2 = hyoji.ikiM.Text
            If w0 >= maxi2 Then
                hyoji.makudoflg2.Text = 0
                hyoji.ikizoka.Text = 0
                Exit Sub
            Else
                If w0 >= M2 Then
                    hyoji.makudoflg2.Text = 54
                    hyoji.Timer8.Enabled = True
                Else
                    hyoji.ikisaki0.Top = w0 + idou2
                End If
            End If
            Exit Sub
        End If


        ' States 11, 21, 12 and 22 repeat maku0's second and final legs of the ikS = 4 sequence
        ' for this element. They keep whatever step ikizoka already holds.
        If w5 = 11 Then
            w0 = hyoji.ikisaki0.Top
            idou2 = hyoji.ikizoka.Text
            If w0 > maxi2 Then
                hyoji.makudoflg2.Text = 12
                Exit Sub
            Else
                hyoji.ikisaki0.Top = w0 + idou2
                Exit Sub
            End If
        End If
        If w5 = 21 Then
            w0 = hyoji.ikisaki0.Top
            idou2 = hyoji.ikizoka.Text
            If w0 < maxi2 Then
                hyoji.makudoflg2.Text = 22
                Exit Sub
            Else
                hyoji.ikisaki0.Top = w0 + idou2
                Exit Sub
            End If
        End If

        If w5 = 12 Then
            w0 = hyoji.ikisaki0.Top
            idou2 = hyoji.ikizoka.Text
            If w0 <= maxi2 Then
                hyoji.makudoflg2.Text = 0
                hyoji.ikizoka.Text = 0
                Exit Sub
            Else
                hyoji.ikisaki0.Top = w0 + idou2
                Exit Sub
            End If
            Exit Sub
        End If
        If w5 = 22 Then
            w0 = hyoji.ikisaki0.Top
            idou2 = hyoji.ikizoka.Text
            If w0 >= maxi2 Then
                hyoji.makudoflg2.Text = 0
                hyoji.ikizoka.Text = 0
                Exit Sub
            Else
                hyoji.ikisaki0.Top = w0 + idou2
                Exit Sub
            End If
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Handles the ikS = 3 codes 30, 31, 40 and 41 for syubetsu0. Button1 starts these with a step
    ''' of -2 or +2.
    ''' </summary>
    Public Sub maku4()
        If hyoji.makudoflg.Text = 99 Then Exit Sub
        Dim w1, w2, a1, maxi1, syuima1, syoudo, torikome, M1, zahyouS1 As Integer
        syoudo = hyoji.Llist1.Items.Item(3)
        torikome = hyoji.Llist1.Items.Item(8)
        w2 = hyoji.makudoflg.Text
        maxi1 = syoudo + torikome
        syuima1 = hyoji.syuima.Text
        maxi1 = maxi1 * syuima1 * -1
        zahyouS1 = hyoji.zahyoS.Text
        ' States 30 and 40 move by the stored step with no limit test at all. Only states 31 and
        ' 41 compare Top against the target and stop.
        If w2 = 30 Then
            w1 = hyoji.syubetsu0.Top
            a1 = hyoji.syuzoka.Text
            hyoji.syubetsu0.Top = w1 + a1
            Exit Sub
        End If

        ' State 31 ends once Top is at or below the target's screen position (Top >= maxi1), which
        ' only a positive step approaches.
        If w2 = 31 Then
            w1 = hyoji.syubetsu0.Top
            a1 = hyoji.syuzoka.Text
            If w1 >= maxi1 Then
                hyoji.makudoflg.Text = 0
                hyoji.syuzoka.Text = 0
                Exit Sub
            Else
                hyoji.syubetsu0.Top = w1 + a1
                Exit Sub
            End If
            Exit Sub
        End If

        If w2 = 40 Then
            w1 = hyoji.syubetsu0.Top
            a1 = hyoji.syuzoka.Text
            hyoji.syubetsu0.Top = w1 + a1
            Exit Sub
        End If
        ' State 41 ends once Top is at or above the target's screen position (Top <= maxi1), which
        ' only a negative step approaches. Ending also clears the step.
        If w2 = 41 Then
            w1 = hyoji.syubetsu0.Top
            a1 = hyoji.syuzoka.Text
            If w1 <= maxi1 Then
                hyoji.makudoflg.Text = 0
                hyoji.syuzoka.Text = 0
                Exit Sub
            Else
                hyoji.syubetsu0.Top = w1 + a1
                Exit Sub
            End If
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' The ikS = 3 counterpart of maku4 for ikisaki0. It uses makudoflg2 and ikizoka, and its
    ''' target comes from Llist1 entries 5 and 8 and ikiima.
    ''' </summary>
    Public Sub maku41()
        If hyoji.makudoflg2.Text = 99 Then Exit Sub
        Dim w0, w5, a2, maxi2, syuima2, idou2, torikome, ikisaki, zahyouI1 As Integer
        ikisaki = hyoji.Llist1.Items.Item(5)
        torikome = hyoji.Llist1.Items.Item(8)
        w5 = hyoji.makudoflg2.Text
        maxi2 = ikisaki + torikome
        syuima2 = hyoji.ikiima.Text
        maxi2 = maxi2 * syuima2 * -1
        zahyouI1 = hyoji.zahyoI.Text
        ' State 30 moves without any bound. Only 31 and 41 can return makudoflg2 to 0.
        If w5 = 30 Then
            w0 = hyoji.ikisaki0.Top
            idou2 = hyoji.ikizoka.Text
            hyoji.ikisaki0.Top = w0 + idou2
            Exit Sub
        End If

        If w5 = 31 Then
            w0 = hyoji.ikisaki0.Top
            idou2 = hyoji.ikizoka.Text

            If w0 >= maxi2 Then

                hyoji.makudoflg2.Text = 0
                hyoji.ikizoka.Text = 0
                Exit Sub

            Else
                hyoji.ikisaki0.Top = w0 + idou2
                Exit Sub
            End If
            Exit Sub
        End If

        If w5 = 40 Then
            w0 = hyoji.ikisaki0.Top
            idou2 = hyoji.ikizoka.Text
            hyoji.ikisaki0.Top = w0 + idou2
            Exit Sub
        End If
        If w5 = 41 Then
            w0 = hyoji.ikisaki0.Top
            idou2 = hyoji.ikizoka.Text
            If w0 <= maxi2 Then
                hyoji.makudoflg2.Text = 0
                hyoji.ikizoka.Text = 0
                Exit Sub
            Else
                hyoji.ikisaki0.Top = w0 + idou2
                Exit Sub
            End If
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Runs the ikS = 4 sequence for syubetsu0, which passes through two legs: 10 to 11 to 12, or
    ''' 20 to 21 to 22. Button1 sets only the first code for this path and never writes syuzoka, so
    ''' every leg moves by whatever step is already stored.
    ''' </summary>
    Public Sub maku3()
        If hyoji.makudoflg.Text = 99 Then Exit Sub
        Dim w1, w2, a1, maxi1, syuima1, syoudo, torikome As Integer
        syoudo = hyoji.Llist1.Items.Item(3)
        torikome = hyoji.Llist1.Items.Item(8)
        w2 = hyoji.makudoflg.Text

        maxi1 = syoudo + torikome
        syuima1 = hyoji.syuima.Text
        maxi1 = maxi1 * syuima1 * -1

        ' State 10 keeps moving until Top has passed strictly above the target (Top < maxi1) and
        ' then becomes 11. With maxi1 = -100, a Top of -100 still moves and -101 switches.
        If w2 = 10 Then
            w1 = hyoji.syubetsu0.Top
            a1 = hyoji.syuzoka.Text

            If w1 < maxi1 Then
                hyoji.makudoflg.Text = 11

                Exit Sub

            Else
                hyoji.syubetsu0.Top = w1 + a1
                Exit Sub
            End If
            Exit Sub

        End If
        ' State 20 is the mirror of 10: it switches to 21 once Top is strictly below the target
        ' (Top > maxi1).
        If w2 = 20 Then
            w1 = hyoji.syubetsu0.Top
            a1 = hyoji.syuzoka.Text

            If w1 > maxi1 Then
                hyoji.makudoflg.Text = 21

                Exit Sub

            Else
                hyoji.syubetsu0.Top = w1 + a1
                Exit Sub
            End If
            Exit Sub

        End If

        ' State 11 keeps moving by the same stored step until Top is strictly greater than maxi1,
        ' then hands over to 12.
        If w2 = 11 Then
            w1 = hyoji.syubetsu0.Top
            a1 = hyoji.syuzoka.Text

            If w1 > maxi1 Then
                hyoji.makudoflg.Text = 12

                Exit Sub

            Else
                hyoji.syubetsu0.Top = w1 + a1
                Exit Sub
            End If
            Exit Sub

        End If
        ' State 21 hands over to 22 once Top is strictly less than maxi1.
        If w2 = 21 Then
            w1 = hyoji.syubetsu0.Top
            a1 = hyoji.syuzoka.Text

            If w1 < maxi1 Then
                hyoji.makudoflg.Text = 22
                Exit Sub

            Else
                hyoji.syubetsu0.Top = w1 + a1
                Exit Sub
            End If
            Exit Sub

        End If

        ' State 12 finishes when Top <= maxi1 and state 22 when Top >= maxi1. Either way the state
        ' and step both return to 0.
        If w2 = 12 Then
            w1 = hyoji.syubetsu0.Top
            a1 = hyoji.syuzoka.Text

            If w1 <= maxi1 Then

                hyoji.makudoflg.Text = 0
                hyoji.syuzoka.Text = 0
                Exit Sub

            Else
                hyoji.syubetsu0.Top = w1 + a1
                Exit Sub
            End If
            Exit Sub
        End If
        If w2 = 22 Then
            w1 = hyoji.syubetsu0.Top
            a1 = hyoji.syuzoka.Text

            If w1 >= maxi1 Then

                hyoji.makudoflg.Text = 0
                hyoji.syuzoka.Text = 0
                Exit Sub

            Else
                hyoji.syubetsu0.Top = w1 + a1
                Exit Sub
            End If
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Starts a move to the indexes chosen in the two combo boxes. Llist1 entry 7 (ikS) picks the
    ''' motion style and entry 0 (syubetu) picks which elements are affected. Each branch writes the
    ''' new index, a state code and a step into hyoji, and the maku routines carry out the motion
    ''' afterward.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim xa, xb, xc, ikO, ikS, ikTO, ikI, SS, II, SO, IO, men9 As Integer

        Dim maxi, maxiS, syoudo, torikome, syuima, ikiima, sen0, sen1, syubetu, ziro, a1, M2, M1, ZZZ As Integer
        ' Llist1 entries 3, 8, 5, 7 and 0 are converted implicitly. A non-numeric entry throws
        ' here, before any state is written.
        syoudo = hyoji.Llist1.Items.Item(3)
        ikO = hyoji.Llist1.Items.Item(8)
        ikI = hyoji.Llist1.Items.Item(5)
        ikS = hyoji.Llist1.Items.Item(7)
        syubetu = hyoji.Llist1.Items.Item(0)
        SS = syoudo + ikO
        SO = ikI + ikO
        xa = hyoji.syuima.Text
        ' SS is one pitch beyond the old index, because xa is syuima before it is overwritten.
        ' Example: entries of 40 and 10 with syuima 2 give (40 + 10) * (2 + 1) * -1 = -150.
        SS = SS * (xa + 1) * -1
        xb = hyoji.syuima.Text
        ' sen0 and sen1 are the selected indexes saved by the combo handlers. They are compared as
        ' integers with the current indexes xb and xc to choose a direction.
        sen0 = sentaku0.Text
        xc = hyoji.ikiima.Text
        sen1 = sentaku1.Text

        ' ikS = 4 bypasses every combination below and uses the two-leg 10/20 sequence, for
        ' syubetsu0 only.
        If ikS <> 4 Then

            If ikS = 0 And syubetu = 0 Then
                ' For syubetu = 0 only the first element is checked for being idle, because only
                ' it is moved.
                If hyoji.makudoflg.Text = 0 Then

                    ' A larger index rises straight to the target. An equal or smaller index first
                    ' rises to zahyoS and then comes back down. So re-selecting the current index
                    ' makes the element go up one pitch and return.
                    If sen0 > xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 1
                        hyoji.syuzoka.Text = -1
                    Else
                        If sen0 <= xb Then
                            hyoji.syuima.Text = sen0
                            hyoji.makudoflg.Text = 2
                            hyoji.zahyoS.Text = SS
                            hyoji.syuzoka.Text = -1
                        End If
                    End If
                End If

            ElseIf ikS = 1 And syubetu = 0 Then
                ' With ikS = 1 an equal index matches neither test, so nothing is written and the
                ' element stays idle.
                If hyoji.makudoflg.Text = 0 Then

                    If sen0 > xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 5
                        hyoji.syuzoka.Text = -1
                    Else
                        If sen0 < xb Then
                            hyoji.syuima.Text = sen0
                            hyoji.makudoflg.Text = 6
                            hyoji.syuzoka.Text = 1
                        End If
                    End If
                End If

            ElseIf ikS = 2 And syubetu = 0 Then

                ' This branch requires both state codes to be idle, even though only syubetsu0 is
                ' moved.
                If hyoji.makudoflg.Text = 0 And hyoji.makudoflg2.Text = 0 Then

                    If sen0 > xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 51
                        hyoji.syuzoka.Text = -1
                        ' syuM, the intermediate stop, is one pitch from the current Top. Example:
                        ' Top -100 and pitch 50 give -150 going up (state 51) and -50 going down
                        ' (state 53).
                        hyoji.syuM.Text = hyoji.syubetsu0.Top - (syoudo + ikO)
                    Else
                        If sen0 < xb Then
                            hyoji.syuima.Text = sen0
                            hyoji.makudoflg.Text = 53
                            hyoji.syuzoka.Text = 1
                            hyoji.syuM.Text = hyoji.syubetsu0.Top + (syoudo + ikO)
                        End If
                    End If
                End If

            ElseIf ikS = 3 And syubetu = 0 Then
                ' ikS = 3 uses a step of 2 instead of 1 and the codes 30 and 40, which maku4
                ' processes.
                If hyoji.makudoflg.Text = 0 Then

                    If sen0 > xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 30
                        hyoji.syuzoka.Text = -2
                    Else
                        If sen0 < xb Then
                            hyoji.syuima.Text = sen0
                            hyoji.makudoflg.Text = 40
                            hyoji.syuzoka.Text = 2
                        End If
                    End If
                End If


            ElseIf ikS = 3 And syubetu = 1 Then

                ' With syubetu = 1 both elements move. Each is tested against its own current
                ' index, so one may start while the other stays idle.
                If hyoji.makudoflg.Text = 0 And hyoji.makudoflg2.Text = 0 Then

                    If sen0 > xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 30
                        hyoji.syuzoka.Text = -2
                    Else
                        If sen0 < xb Then
                            hyoji.syuima.Text = sen0
                            hyoji.makudoflg.Text = 40
                            hyoji.syuzoka.Text = 2
                        End If

                    End If
                    If sen1 > xc Then
                        hyoji.ikiima.Text = sen1
                        hyoji.makudoflg2.Text = 30
                        hyoji.ikizoka.Text = -2
                    Else
                        If sen1 < xc Then
                            hyoji.ikiima.Text = sen1
                            hyoji.makudoflg2.Text = 40
                            hyoji.ikizoka.Text = 2
                        End If

                    End If

                End If

            ElseIf ikS = 0 And syubetu = 1 Then

                ' ikS = 0 for both elements. Each element's equal-or-lower case goes through its
                ' own turning point, zahyoS or zahyoI.
                If hyoji.makudoflg.Text = 0 And hyoji.makudoflg2.Text = 0 Then
                    If sen0 > xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 1
                        hyoji.syuzoka.Text = -1
                    Else
                        If sen0 <= xb Then
                            hyoji.syuima.Text = sen0
                            hyoji.makudoflg.Text = 2
                            hyoji.zahyoS.Text = SS
                            hyoji.syuzoka.Text = -1
                        End If
                    End If

                    If sen1 > xc Then
                        hyoji.ikiima.Text = sen1
                        hyoji.makudoflg2.Text = 1
                        hyoji.ikizoka.Text = -1
                    Else
                        If sen1 <= xc Then
                            hyoji.ikiima.Text = sen1
                            hyoji.makudoflg2.Text = 2
                            ' The turning point is computed from xc, the index before the update,
                            ' one pitch beyond it. Example: entries of 30 and 10 with ikiima 1
                            ' give -80.
                            hyoji.zahyoI.Text = SO * (xc + 1) * -1
                            hyoji.ikizoka.Text = -1
                        End If
                    End If

                End If

            ElseIf ikS = 1 And syubetu = 1 Then

                If hyoji.makudoflg.Text = 0 And hyoji.makudoflg2.Text = 0 Then
                    If sen0 > xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 5
                        hyoji.syuzoka.Text = -1
                    Else
                        If sen0 < xb Then
                            hyoji.syuima.Text = sen0
                            hyoji.makudoflg.Text = 6
                            hyoji.syuzoka.Text = 1
                        End If
                    End If

                    If sen1 > xc Then
                        hyoji.ikiima.Text = sen1
                        hyoji.makudoflg2.Text = 5
                        hyoji.ikizoka.Text = -1
                    Else
                        If sen1 < xc Then
                            hyoji.ikiima.Text = sen1
                            hyoji.makudoflg2.Text = 6
                            hyoji.ikizoka.Text = 1
                        End If
                    End If

                End If


            ElseIf ikS = 2 And syubetu = 1 Then

                ' ikS = 2 for both elements. The intermediate stops syuM and ikiM are each one of
                ' their own pitches away from the current Top.
                If hyoji.makudoflg.Text = 0 And hyoji.makudoflg2.Text = 0 Then

                    If sen0 > xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 51
                        hyoji.syuzoka.Text = -1
                        hyoji.syuM.Text = hyoji.syubetsu0.Top - (syoudo + ikO)
                    Else
                        If sen0 < xb Then
                            hyoji.syuima.Text = sen0
                            hyoji.makudoflg.Text = 53
                            hyoji.syuzoka.Text = 1
                            hyoji.syuM.Text = hyoji.syubetsu0.Top + (syoudo + ikO)
                        End If
                    End If

                    If sen1 > xc Then
                        hyoji.ikiima.Text = sen1
                        hyoji.makudoflg2.Text = 51
                        hyoji.ikizoka.Text = -1
                        hyoji.ikiM.Text = hyoji.ikisaki0.Top - (ikI + ikO)
                    Else
                        If sen1 < xc Then
                            hyoji.ikiima.Text = sen1
                            hyoji.makudoflg2.Text = 53
                            hyoji.ikizoka.Text = 1
                            hyoji.ikiM.Text = hyoji.ikisaki0.Top + (ikI + ikO)
                        End If
                    End If
                End If

            ElseIf (ikS = 0 And syubetu = 2) OrElse (ikS = 0 And syubetu = 3) Then

                If hyoji.makudoflg.Text = 0 And hyoji.makudoflg2.Text = 0 Then
                    If sen0 > xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 1
                        hyoji.syuzoka.Text = -1
                    Else
                        If sen0 <= xb Then
                            hyoji.syuima.Text = sen0
                            hyoji.makudoflg.Text = 2
                            hyoji.zahyoS.Text = SS
                            hyoji.syuzoka.Text = -1
                        End If
                    End If



                    hyoji.ikiima.Text = sen1
                    hyoji.LEDflg1.Text = 1
                    hyoji.ikizoka.Text = 0


                    ' M2 reads back the index just stored. The stored zahyoI is minus SO times the
                    ' new index. Example: SO 40 and sen1 3 give -120.
                    M2 = hyoji.ikiima.Text
                    ZZZ = SO * M2 * -1
                    hyoji.zahyoI.Text = ZZZ
                    hyoji.Timer3.Enabled = True
                    hyoji.ikisaki0.Left = 0
                    hyoji.LEDflg2.Text = 0

                End If

            ElseIf (ikS = 1 And syubetu = 2) OrElse (ikS = 1 And syubetu = 3) Then

                If hyoji.makudoflg.Text = 0 And hyoji.makudoflg2.Text = 0 Then

                    If sen0 > xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 5
                        hyoji.syuzoka.Text = -1
                    Else
                        If sen0 < xb Then
                            hyoji.syuima.Text = sen0
                            hyoji.makudoflg.Text = 6
                            hyoji.syuzoka.Text = 1
                        End If
                    End If

                    hyoji.ikiima.Text = sen1
                    hyoji.LEDflg1.Text = 1
                    hyoji.ikizoka.Text = 0


                    M2 = hyoji.ikiima.Text
                    ZZZ = SO * M2 * -1
                    hyoji.zahyoI.Text = ZZZ
                    hyoji.Timer3.Enabled = True
                    hyoji.ikisaki0.Left = 0
                    hyoji.LEDflg2.Text = 0

                End If


            ElseIf (ikS = 2 And syubetu = 2) OrElse (ikS = 2 And syubetu = 3) Then
                If hyoji.makudoflg.Text = 0 And hyoji.makudoflg2.Text = 0 Then

                    If sen0 > xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 51
                        hyoji.syuzoka.Text = -1
                        hyoji.syuM.Text = hyoji.syubetsu0.Top - (syoudo + ikO)
                    Else
                        If sen0 < xb Then
                            hyoji.syuima.Text = sen0
                            hyoji.makudoflg.Text = 53
                            hyoji.syuzoka.Text = 1
                            hyoji.syuM.Text = hyoji.syubetsu0.Top + (syoudo + ikO)
                        End If
                    End If


                    hyoji.ikiima.Text = sen1
                    hyoji.LEDflg1.Text = 1
                    hyoji.ikizoka.Text = 0


                    M2 = hyoji.ikiima.Text
                    ZZZ = SO * M2 * -1
                    hyoji.zahyoI.Text = ZZZ
                    hyoji.Timer3.Enabled = True
                    hyoji.ikisaki0.Left = 0

                    hyoji.LEDflg2.Text = 0
                End If


            ElseIf (ikS = 3 And syubetu = 2) OrElse (ikS = 3 And syubetu = 3) Then
                If hyoji.makudoflg.Text = 0 And hyoji.makudoflg2.Text = 0 Then
                    If sen0 > xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 30
                        hyoji.syuzoka.Text = -2
                    Else
                        If sen0 < xb Then
                            hyoji.syuima.Text = sen0
                            hyoji.makudoflg.Text = 40
                            hyoji.syuzoka.Text = 2
                        End If
                    End If
                    hyoji.ikiima.Text = sen1
                    hyoji.LEDflg1.Text = 1
                    hyoji.ikizoka.Text = 0


                    M2 = hyoji.ikiima.Text
                    ZZZ = SO * M2 * -1
                    hyoji.zahyoI.Text = ZZZ
                    hyoji.Timer3.Enabled = True
                    hyoji.ikisaki0.Left = 0

                    hyoji.LEDflg2.Text = 0
                End If

            End If
        Else

            If hyoji.makudoflg.Text = 0 Then
                If sen0 > xb Then
                    hyoji.syuima.Text = sen0
                    hyoji.makudoflg.Text = 10
                ElseIf sen0 < xb Then
                    hyoji.syuima.Text = sen0
                    hyoji.makudoflg.Text = 20
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Repeats Button1's dispatch. The idle checks are kept only in the ikS = 2 and ikS = 3
    ''' branches for syubetu 2 or 3. Elsewhere a call overwrites the index, state and step even
    ''' while an element is still moving.
    ''' </summary>
    Private Sub Zido()
        Dim xa, xb, xc, ikO, ikS, ikTO, ikI, SS, II, SO, IO, men9 As Integer
        Dim maxi, maxiS, syoudo, torikome, syuima, ikiima, sen0, sen1, syubetu, ziro, a1, M1, M2, ZZZ As Integer
        syoudo = hyoji.Llist1.Items.Item(3)
        ikO = hyoji.Llist1.Items.Item(8)
        ikI = hyoji.Llist1.Items.Item(5)
        ikS = hyoji.Llist1.Items.Item(7)
        syubetu = hyoji.Llist1.Items.Item(0)
        SS = syoudo + ikO
        SO = ikI + ikO
        xa = hyoji.syuima.Text
        SS = SS * (xa + 1) * -1
        xb = hyoji.syuima.Text
        sen0 = sentaku0.Text
        xc = hyoji.ikiima.Text
        sen1 = sentaku1.Text


        If ikS <> 4 Then

            ' The same ikS = 0 rule applies: an equal index also takes the turning-point route
            ' through zahyoS.
            If ikS = 0 And syubetu = 0 Then
                If sen0 > xb Then
                    hyoji.syuima.Text = sen0
                    hyoji.makudoflg.Text = 1
                    hyoji.syuzoka.Text = -1

                Else
                    If sen0 <= xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 2
                        hyoji.zahyoS.Text = SS
                        hyoji.syuzoka.Text = -1
                    End If
                End If
            ElseIf ikS = 1 And syubetu = 0 Then
                If sen0 > xb Then
                    hyoji.syuima.Text = sen0
                    hyoji.makudoflg.Text = 5
                    hyoji.syuzoka.Text = -1
                Else
                    If sen0 < xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 6
                        hyoji.syuzoka.Text = 1
                    End If
                End If

            ElseIf ikS = 2 And syubetu = 0 Then
                If sen0 > xb Then
                    hyoji.syuima.Text = sen0
                    hyoji.makudoflg.Text = 51
                    hyoji.syuzoka.Text = -1
                    hyoji.syuM.Text = hyoji.syubetsu0.Top - (syoudo + ikO)
                Else
                    If sen0 < xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 53
                        hyoji.syuzoka.Text = 1
                        hyoji.syuM.Text = hyoji.syubetsu0.Top + (syoudo + ikO)
                    End If
                End If
            ElseIf ikS = 3 And syubetu = 0 Then
                If sen0 > xb Then
                    hyoji.syuima.Text = sen0
                    hyoji.makudoflg.Text = 30
                    hyoji.syuzoka.Text = -2
                Else
                    If sen0 < xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 40
                        hyoji.syuzoka.Text = 2
                    End If
                End If

            ElseIf ikS = 3 And syubetu = 1 Then
                If sen0 > xb Then
                    hyoji.syuima.Text = sen0
                    hyoji.makudoflg.Text = 30
                    hyoji.syuzoka.Text = -2
                Else
                    If sen0 < xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 40
                        hyoji.syuzoka.Text = 2
                    End If

                End If
                If sen1 > xc Then
                    hyoji.ikiima.Text = sen1
                    hyoji.makudoflg2.Text = 30
                    hyoji.ikizoka.Text = -2
                Else
                    If sen1 < xc Then
                        hyoji.ikiima.Text = sen1
                        hyoji.makudoflg2.Text = 40
                        hyoji.ikizoka.Text = 2
                    End If
                End If
            ElseIf ikS = 0 And syubetu = 1 Then
                If sen0 > xb Then
                    hyoji.syuima.Text = sen0
                    hyoji.makudoflg.Text = 1
                    hyoji.syuzoka.Text = -1
                Else
                    If sen0 <= xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 2
                        hyoji.zahyoS.Text = SS
                        hyoji.syuzoka.Text = -1
                    End If
                End If

                If sen1 > xc Then
                    hyoji.ikiima.Text = sen1
                    hyoji.makudoflg2.Text = 1
                    hyoji.ikizoka.Text = -1
                Else
                    If sen1 <= xc Then
                        hyoji.ikiima.Text = sen1
                        hyoji.makudoflg2.Text = 2
                        ' As in Button1, the turning point uses the pre-update index xc, one pitch
                        ' beyond the current position.
                        hyoji.zahyoI.Text = SO * (xc + 1) * -1
                        hyoji.ikizoka.Text = -1
                    End If
                End If
            ElseIf ikS = 1 And syubetu = 1 Then
                If sen0 > xb Then
                    hyoji.syuima.Text = sen0
                    hyoji.makudoflg.Text = 5
                    hyoji.syuzoka.Text = -1
                Else
                    If sen0 < xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 6
                        hyoji.syuzoka.Text = 1
                    End If
                End If

                If sen1 > xc Then
                    hyoji.ikiima.Text = sen1
                    hyoji.makudoflg2.Text = 5
                    hyoji.ikizoka.Text = -1
                Else
                    If sen1 < xc Then
                        hyoji.ikiima.Text = sen1
                        hyoji.makudoflg2.Text = 6
                        hyoji.ikizoka.Text = 1
                    End If
                End If
            ElseIf ikS = 2 And syubetu = 1 Then

                If sen0 > xb Then
                    hyoji.syuima.Text = sen0
                    hyoji.makudoflg.Text = 51
                    hyoji.syuzoka.Text = -1
                    hyoji.syuM.Text = hyoji.syubetsu0.Top - (syoudo + ikO)
                Else
                    If sen0 < xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 53
                        hyoji.syuzoka.Text = 1
                        hyoji.syuM.Text = hyoji.syubetsu0.Top + (syoudo + ikO)
                    End If
                End If
                If sen1 > xc Then
                    hyoji.ikiima.Text = sen1
                    hyoji.makudoflg2.Text = 51
                    hyoji.ikizoka.Text = -1
                    hyoji.ikiM.Text = hyoji.ikisaki0.Top - (ikI + ikO)
                Else
                    If sen1 < xc Then
                        hyoji.ikiima.Text = sen1
                        hyoji.makudoflg2.Text = 53
                        hyoji.ikizoka.Text = 1
                        hyoji.ikiM.Text = hyoji.ikisaki0.Top + (ikI + ikO)
                    End If

                End If
            ElseIf (ikS = 0 And syubetu = 2) OrElse (ikS = 0 And syubetu = 3) Then

                If sen0 > xb Then
                    hyoji.syuima.Text = sen0
                    hyoji.makudoflg.Text = 1
                    hyoji.syuzoka.Text = -1
                Else
                    If sen0 <= xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 2
                        hyoji.zahyoS.Text = SS
                        hyoji.syuzoka.Text = -1
                    End If
                End If

                ' The second element's index is set directly, zahyoI gets the exact target and
                ' Timer3 is enabled, with no step-by-step motion.
                hyoji.ikiima.Text = sen1
                hyoji.LEDflg1.Text = 1
                hyoji.ikizoka.Text = 0


                M2 = hyoji.ikiima.Text
                ZZZ = SO * M2 * -1
                hyoji.zahyoI.Text = ZZZ
                hyoji.Timer3.Enabled = True
                hyoji.ikisaki0.Left = 0
                hyoji.LEDflg2.Text = 0


            ElseIf (ikS = 1 And syubetu = 2) OrElse (ikS = 1 And syubetu = 3) Then

                If sen0 > xb Then
                    hyoji.syuima.Text = sen0
                    hyoji.makudoflg.Text = 5
                    hyoji.syuzoka.Text = -1
                Else
                    If sen0 < xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 6
                        hyoji.syuzoka.Text = 1
                    End If
                End If

                hyoji.ikiima.Text = sen1
                hyoji.LEDflg1.Text = 1
                hyoji.ikizoka.Text = 0


                M2 = hyoji.ikiima.Text
                ZZZ = SO * M2 * -1
                hyoji.zahyoI.Text = ZZZ
                hyoji.Timer3.Enabled = True
                hyoji.ikisaki0.Left = 0
                hyoji.LEDflg2.Text = 0

            ElseIf (ikS = 2 And syubetu = 2) OrElse (ikS = 2 And syubetu = 3) Then

                ' Unlike the branches above, this one and the next act only when both state codes
                ' are 0.
                If hyoji.makudoflg.Text = 0 And hyoji.makudoflg2.Text = 0 Then
                    If sen0 > xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 51
                        hyoji.syuzoka.Text = -1
                        hyoji.syuM.Text = hyoji.syubetsu0.Top - (syoudo + ikO)
                    Else
                        If sen0 < xb Then
                            hyoji.syuima.Text = sen0
                            hyoji.makudoflg.Text = 53
                            hyoji.syuzoka.Text = 1
                            hyoji.syuM.Text = hyoji.syubetsu0.Top + (syoudo + ikO)
                        End If
                    End If


                    hyoji.ikiima.Text = sen1
                    hyoji.LEDflg1.Text = 1
                    hyoji.ikizoka.Text = 0


                    M2 = hyoji.ikiima.Text
                    ZZZ = SO * M2 * -1
                    hyoji.zahyoI.Text = ZZZ
                    hyoji.Timer3.Enabled = True
                    hyoji.ikisaki0.Left = 0

                    hyoji.LEDflg2.Text = 0
                End If

            ElseIf (ikS = 3 And syubetu = 2) OrElse (ikS = 3 And syubetu = 3) Then

                If hyoji.makudoflg.Text = 0 And hyoji.makudoflg2.Text = 0 Then
                    If sen0 > xb Then
                        hyoji.syuima.Text = sen0
                        hyoji.makudoflg.Text = 30
                        hyoji.syuzoka.Text = -2
                    Else
                        If sen0 < xb Then
                            hyoji.syuima.Text = sen0
                            hyoji.makudoflg.Text = 40
                            hyoji.syuzoka.Text = 2
                        End If
                    End If
                    hyoji.ikiima.Text = sen1
                    hyoji.LEDflg1.Text = 1
                    hyoji.ikizoka.Text = 0


                    M2 = hyoji.ikiima.Text
                    ZZZ = SO * M2 * -1
                    hyoji.zahyoI.Text = ZZZ
                    hyoji.Timer3.Enabled = True
                    hyoji.ikisaki0.Left = 0

                    hyoji.LEDflg2.Text = 0
                End If
            End If
        Else
            ' The ikS = 4 path writes only the first code of the two-leg sequence and leaves
            ' syuzoka unchanged.
            If sen0 > xb Then
                hyoji.syuima.Text = sen0
                hyoji.makudoflg.Text = 10

            ElseIf sen0 < xb Then
                hyoji.syuima.Text = sen0
                hyoji.makudoflg.Text = 20
            End If
        End If

    End Sub

    ''' <summary>
    ''' Leaves this panel for mainga. It zeroes both state codes, so no maku routine moves either
    ''' element afterward.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        hyoji.Hide()
        Me.Hide()
        mainga.Show()
        hyoji.makudoflg.Text = 0
        hyoji.makudoflg2.Text = 0
        ' Automatic mode counts as on when the caption matches this exact text. In that case the
        ' caption is switched back and hyoji.Timer6 is stopped.
        If Button3.Text = "自動ＯＦＦ" Then
            Button3.Text = "自動ＯＮ"
            hyoji.Timer6.Enabled = False
        End If

    End Sub

    Private Sub sosaban_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    ''' <summary>
    ''' Toggles between a compact 64-pixel panel, with both buttons moved to the top, and the full
    ''' 200-pixel panel, with the buttons at 134. The caption text records which of the two layouts
    ''' is active.
    ''' </summary>
    Private Sub saisyo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saisyo.Click
        If saisyo.Text = "最小化" Then
            saisyo.Text = "元に戻す"
            saisyo.Top = 0
            Button2.Top = 0
            Me.Height = 64
        Else
            saisyo.Text = "最小化"
            saisyo.Top = 134
            Button2.Top = 134
            Me.Height = 200

        End If
    End Sub


    ''' <summary>
    ''' Stores the chosen index in sentakuZ and maps indexes 0 to 5 onto a hyoji.Timer6 interval in
    ''' milliseconds: 10, 30 and 60 seconds, then 3, 5 and 10 minutes. Any other index, including
    ''' -1, leaves the interval as it was.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim oo As Integer
        oo = ComboBox1.SelectedIndex
        sentakuZ.Text = oo

        If oo = 0 Then
            hyoji.Timer6.Interval = 10000
        End If

        If oo = 1 Then
            hyoji.Timer6.Interval = 30000
        End If

        If oo = 2 Then
            hyoji.Timer6.Interval = 60000
        End If
        If oo = 3 Then
            hyoji.Timer6.Interval = 180000
        End If

        If oo = 4 Then
            hyoji.Timer6.Interval = 300000
        End If
        If oo = 5 Then
            hyoji.Timer6.Interval = 600000
        End If

    End Sub


    ''' <summary>
    ''' Toggles automatic mode by flipping the caption and hyoji.Timer6.Enabled. Switching it on
    ''' also disables Button1, and this handler does not enable Button1 again when the mode is
    ''' switched off.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Button3.Text = "自動ＯＮ" Then
            Button3.Text = "自動ＯＦＦ"
            hyoji.Timer6.Enabled = True
            Button1.Enabled = False

        Else
            Button3.Text = "自動ＯＮ"
            hyoji.Timer6.Enabled = False
        End If

    End Sub
End Class
End Namespace
