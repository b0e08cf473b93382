' Runs two animated sign panels on a form (an upper one, syubetsu0 with backdrop haikeiA, and a
' lower one, ikisaki0 with backdrop haikeiB) from timer ticks. All state lives in control Text
' values that are compared as numbers: makudoflg and makudoflg2 hold motion codes for each panel,
' syuzoka and ikizoka hold per-tick steps, syuima and ikiima hold the current frame index, and
' Llist1 holds numeric settings read by index. In auto mode Timer6 picks a random target frame and
' calls Zido, which writes a motion code chosen by Llist1(7) and Llist1(0). Timer1, Timer2,
' Timer4, Timer7 and Timer8 then act on those codes, partly through methods on sosaban, and Timer1
' restarts Timer6 once both codes are back at 0.
Namespace makuapri
''' <summary>
''' Because each Text is converted to a number on comparison, makudoflg, makudoflg2, syuima, ikiima,
''' syuzoka, ikizoka and the Llist1 items used here must hold numeric text, or the conversion fails
''' at run time.
''' </summary>
Public Class hyoji

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Has no Handles clause, so it runs only if wired up from somewhere else.
        mainga.Show()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        '///////////////////////////////////////////////////////////////////////////////////////////////////////////////
        '幕処理の背景チェック

        If makudoflg.Text = 99 Then
            ' A code of 99 freezes every handler that checks it (Timer1, Timer2 and Timer5), so no
            ' panel work happens while it is set.
            Exit Sub
        Else
        End If

        ' With auto mode off, sosaban.Button1 is enabled only while both panels are idle (both
        ' codes 0) and disabled while either panel is moving. In auto mode the button is left as
        ' it is.
        If makudoflg.Text = 0 And makudoflg2.Text = 0 Then
            If sosaban.Button3.Text = "自動ＯＦＦ" Then
                GoTo tuginikaku
            Else
                Select Case sosaban.Button1.Enabled
                    Case False
                        sosaban.Button1.Enabled = True
                    Case True
                End Select
            End If
        Else
            If sosaban.Button3.Text = "自動ＯＦＦ" Then
                GoTo tuginikaku
            Else
                Select Case sosaban.Button1.Enabled
                    Case False
                    Case True
                        sosaban.Button1.Enabled = False
                End Select
            End If
        End If


tuginikaku:
        ' Restarts the auto cycle. Timer6 sets flgzido to 1 and disables itself when it hands off
        ' to Zido, so it only runs again once both codes are back at 0 and this block clears
        ' flgzido.
        If sosaban.Button3.Text = "自動ＯＦＦ" And Timer6.Enabled = False Then
            If flgzido.Text = 1 And makudoflg.Text = 0 And makudoflg2.Text = 0 Then
                flgzido.Text = 0
                Timer6.Enabled = True
            End If
        End If


        '幕処理
        If makudoflg.Text >= 10 And makudoflg.Text <= 22 Then
            ' Each code range goes to its own sosaban routine: 10–22 to maku3, 1–6 and 51–54 to
            ' maku0 or maku02, and 30–41 to maku4 or maku41. The lower panel uses makudoflg2 and
            ' the routines whose names end in 2 or 41.
            sosaban.maku3()
        End If
        If makudoflg.Text >= 1 And makudoflg.Text <= 6 Then
            sosaban.maku0()
        End If
        If makudoflg2.Text >= 1 And makudoflg2.Text <= 6 Then
            sosaban.maku02()
        End If

        If makudoflg.Text >= 30 And makudoflg.Text <= 41 Then
            sosaban.maku4()
        End If
        If makudoflg2.Text >= 30 And makudoflg2.Text <= 41 Then
            sosaban.maku41()
        End If
        If makudoflg.Text >= 51 And makudoflg.Text <= 54 Then
            sosaban.maku0()
        End If
        If makudoflg2.Text >= 51 And makudoflg2.Text <= 54 Then
            sosaban.maku02()
        End If

        '/////////////////////////////////////////////////////////////////////////////////////////////////////////
        '   上
        If makudoflg.Text = 99 Then
            ' Checked again because the sosaban calls above may have set the code to 99 during
            ' this tick.
            Exit Sub
        Else
        End If

        ' While the upper panel is moving and Llist1(11) is 1, haikeiA tracks it in the opposite
        ' direction. For example, syubetsu0.Top = -96 puts haikeiA.Top at 96.
        Select Case makudoflg.Text
            Case 0 'なにもしない

            Case Else
                Select Case Llist1.Items(11)
                    Case 1 'じゅんぴょうします
                        haikeiA.Top = syubetsu0.Top * -1
                End Select
        End Select

        '/////////////////////////////////////////////////////////////////////////////////////////////////////////
        '   下
        Select Case makudoflg2.Text
            ' When the lower panel is idle the handler stops here; otherwise, if Llist1(12) is 1,
            ' haikeiB mirrors ikisaki0 the same way.
            Case 0 'なにもしない
                Exit Sub
            Case Else
                Select Case Llist1.Items(12)
                    Case 1 'じゅんぴょうします
                        haikeiB.Top = ikisaki0.Top * -1
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Handles codes 10–22 (the mode Zido sets when Llist1(7) is 4). Each tick nudges the upper
    ''' step syuzoka one unit toward a bound that depends on the code.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        Dim hyoujisyori As Integer 'パラメーターＯＦＦ用
        Dim tenrobx As Integer 'サイコロの目Ｘ
        Dim teroboy As Integer 'サイコロの目Ｙ
        Dim ZahyoHenko As Integer 'Ｙ座標計算用
        Dim YajirusiHoukou As Integer 'やじるしの方向
        Dim Henchu As Integer
        Dim Hantei As Integer '左目右目の判定

        '/////////////////////////////////////////////////////////////////////////////////////////////////////////
        '   変数設定上場合
        If makudoflg.Text = 99 Then
            Exit Sub
        Else
        End If

        hyoujisyori = makudoflg.Text
        ' Covers both the idle code 0 and any nonnumeric-free zero value, so only an active upper
        ' panel reaches the step logic.
        If hyoujisyori = 0 Then 'なにもしない
            Exit Sub
        End If

        tenrobx = Llist1.Items(3) 'テロップの数Ｘ
        teroboy = Llist1.Items(8) 'テロップの太さ
        YajirusiHoukou = makudoflg.Text 'やじるしの状態

        ' One frame's height is Llist1(3) plus Llist1(8). Times the current frame this gives an
        ' offset that is only written to log; for example, (30 + 2) × 3 = 96.
        Henchu = tenrobx + teroboy 'テロップの本体サイズ

        Hantei = syuima.Text
        ZahyoHenko = Henchu * Hantei

        log.Text = ZahyoHenko 'ログに表示

        '---------------------------------------------------------------------------------------
        'ここからテロップの移動処理
        Select Case YajirusiHoukou
            ' Step bounds by code: 10 goes down to -4, 20 goes up to 4, 11 goes up to 3, 21 goes
            ' down to -3, 12 goes down to -1 and 22 goes up to 1. Once a bound is reached the step
            ' is left unchanged on later ticks.
            Case 10
                tenrobx = syubetsu0.Top
                Hantei = syuzoka.Text
                If Hantei > -4 Then
                    syuzoka.Text = syuzoka.Text - 1
                End If

            Case 20
                tenrobx = syubetsu0.Top
                Hantei = syuzoka.Text
                If Hantei < 4 Then
                    syuzoka.Text = syuzoka.Text + 1
                End If

            Case 11 'テロップ加減速 加速
                tenrobx = syubetsu0.Top 'テロップのタテ
                Hantei = syuzoka.Text
                If Hantei < 3 Then
                    syuzoka.Text = syuzoka.Text + 1
                End If

            Case 21

                tenrobx = syubetsu0.Top 'テロップのタテ
                Hantei = syuzoka.Text
                If Hantei > -3 Then
                    syuzoka.Text = syuzoka.Text - 1
                End If

            Case 12
                tenrobx = syubetsu0.Top 'テロップのタテ
                Hantei = syuzoka.Text
                If Hantei > -1 Then
                    syuzoka.Text = syuzoka.Text - 1
                End If
            Case 22
                tenrobx = syubetsu0.Top 'テロップのタテ
                Hantei = syuzoka.Text
                If Hantei < 1 Then
                    syuzoka.Text = syuzoka.Text + 1
                End If
        End Select

    End Sub

    '/////////////////////////////////////////////////////////////////////////////////////////////////////
    '   ここからワイプ発送処理
    Private Sub Timer3_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer3.Tick

        ' LEDflg1 is 1 just after Zido's instant lower-panel jump (tuginian7 or tuginian8). This
        ' tick snaps ikisaki0 to the Top stored in zahyoI and clears the flag, so the jump is
        ' applied only once.
        If LEDflg1.Text = "1" Then
            Dim kanrizahyoy As Integer 'Ｙ座標計算用

            kanrizahyoy = zahyoI.Text
            ikisaki0.Top = kanrizahyoy
            LEDflg1.Text = 0
            Exit Sub
        Else
            If LEDflg1.Text = "2" Then
                ' The timer switches itself off only on LEDflg1 = "2". Otherwise it keeps ticking
                ' with nothing to do.
                Timer3.Enabled = False
                Exit Sub
            End If
        End If

    End Sub


    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        ' Adding ikisaki0 to haikei2.Controls makes haikei2 its parent, so its Left and Top are
        ' then measured inside haikei2.
        haikei2.Controls.Add(ikisaki0)


    End Sub

    '1 10 2 10 31 ワイプ処理
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick


        ' Handles the two-phase codes 30–41 that Zido sets through tuginian3 and tuginian30. The
        ' upper and lower panels are handled the same way, with separate variables.
        Dim hyoujisyori As Integer 'パラメーターＯＦＦ用
        Dim tenrobx As Integer 'サイコロの目Ｘ
        Dim teroboy As Integer 'サイコロの目Ｙ
        Dim ZahyoHenko As Integer 'Ｙ座標計算用
        Dim YajirusiHoukou As Integer 'やじるしの方向
        Dim Henchu As Integer
        Dim Hantei As Integer '左目右目の判定

        Dim hyoujisyori2 As Integer 'パラメーターＯＦＦ用
        Dim tenrobx2 As Integer 'サイコロの目Ｘ
        Dim teroboy2 As Integer 'サイコロの目Ｙ
        Dim ZahyoHenko2 As Integer 'Ｙ座標計算用
        Dim YajirusiHoukou2 As Integer 'やじるしの方向
        Dim Henchu2 As Integer
        Dim Hantei2 As Integer '左目右目の判定

        '/////////////////////////////////////////////////////////////////////////////////////////////////////////
        '   変数設定     上
        '/////////////////////////////////////////////////////////////////////////////////////////////////////

        If makudoflg.Text >= 30 And makudoflg.Text <= 41 Then

            '----------
            '   変数設定
            hyoujisyori = makudoflg.Text
            ' Cannot be true inside the 30–41 range, so the upper block never exits here.
            If hyoujisyori = 0 Then
                Exit Sub

            End If

            tenrobx = Llist1.Items(3) 'テロップの数Ｘ
            teroboy = Llist1.Items(8) 'テロップの太さ
            YajirusiHoukou = makudoflg.Text 'やじるしの状態

            Henchu = tenrobx + teroboy 'テロップの本体サイズ

            Hantei = syuima.Text
            ' Target Top for the move: minus the frame height times the current frame. For
            ' example, with Llist1(3) = 30, Llist1(8) = 2 and syuima = 3, the target is -96.
            ZahyoHenko = Henchu * Hantei * -1

            log.Text = ZahyoHenko 'ログに表示


            '---------------------------------------------------------------------------------------
            'ここからテロップの移動処理
            Select Case YajirusiHoukou
                ' Phase one: code 30 moves up until syubetsu0.Top passes below the target, then
                ' switches to 31. Code 40 is the mirror case and switches to 41 once Top is above
                ' the target.
                Case 30
                    tenrobx = syubetsu0.Top
                    Hantei = syuzoka.Text
                    If tenrobx < ZahyoHenko Then
                        makudoflg.Text = 31
                    End If

                Case 40
                    tenrobx = syubetsu0.Top
                    Hantei = syuzoka.Text
                    If tenrobx > ZahyoHenko Then
                        makudoflg.Text = 41
                    End If

                Case 31
                    tenrobx = syubetsu0.Top
                    Hantei = syuzoka.Text
                    ' Phase two reverses the step one unit per tick. Under 31 a step of -2 goes to
                    ' -1, then 0, then 1, and stays at 1 because the increment only runs while the
                    ' step is 0 or less. Code 41 goes the other way and settles at -1.
                    If Hantei <= 0 Then
                        syuzoka.Text = syuzoka.Text + 1
                    Else
                        If Hantei = 0 Then
                            syuzoka.Text = 1
                        End If
                    End If

                Case 41
                    tenrobx = syubetsu0.Top
                    Hantei = syuzoka.Text
                    If Hantei >= 0 Then
                        syuzoka.Text = syuzoka.Text - 1
                    Else
                        If Hantei = 0 Then
                            syuzoka.Text = -1
                        End If
                    End If
            End Select

        End If

        '/////////////////////////////////////////////////////////////////////////////////////////////////////////
        '   変数設定     下
        '/////////////////////////////////////////////////////////////////////////////////////////////////////

        If makudoflg2.Text >= 30 And makudoflg2.Text <= 41 Then

            hyoujisyori2 = makudoflg2.Text
            If hyoujisyori2 = 0 Then
                Exit Sub

            End If

            ' Lower frame height uses Llist1(5) rather than Llist1(3). The thickness Llist1(8) is
            ' shared with the upper panel.
            tenrobx2 = Llist1.Items(5) 'テロップの数Ｘ
            teroboy2 = Llist1.Items(8) 'テロップの太さ
            YajirusiHoukou2 = makudoflg2.Text 'やじるしの状態

            Henchu2 = tenrobx2 + teroboy2 'テロップの本体サイズ

            Hantei2 = ikiima.Text
            ' For example, (Llist1(5) = 24 + 2) × ikiima 2 × -1 gives a target Top of -52.
            ZahyoHenko2 = Henchu2 * Hantei2 * -1

            ' Same 30/40 → 31/41 switch and step reversal as the upper block, but applied to
            ' ikisaki0.Top and ikizoka.
            Select Case YajirusiHoukou2
                Case 30
                    tenrobx2 = ikisaki0.Top
                    Hantei2 = ikizoka.Text
                    If tenrobx2 < ZahyoHenko2 Then
                        makudoflg2.Text = 31
                    End If

                Case 40
                    tenrobx2 = ikisaki0.Top
                    Hantei2 = ikizoka.Text
                    If tenrobx2 > ZahyoHenko2 Then
                        makudoflg2.Text = 41
                    End If

                Case 31
                    tenrobx2 = ikisaki0.Top
                    Hantei2 = ikizoka.Text
                    If Hantei2 <= 0 Then
                        ikizoka.Text = ikizoka.Text + 1
                    Else
                        If Hantei2 = 0 Then
                            ikizoka.Text = 1
                        End If
                    End If

                Case 41
                    tenrobx2 = ikisaki0.Top
                    Hantei2 = ikizoka.Text
                    If Hantei2 >= 0 Then
                        ikizoka.Text = ikizoka.Text - 1
                    Else
                        If Hantei2 = 0 Then
                            ikizoka.Text = -1
                        End If
                    End If
            End Select

        End If


    End Sub
    ''' <summary>
    ''' When Llist1(0) is 3, each tick flips ikisaki0.Left between 0 and -(Llist1(6) + 1), using
    ''' LEDflg2 to remember which position is showing. For example, Llist1(6) = 191 alternates Left
    ''' between -192 and 0.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick

        Dim ledwarisana As Integer
        Dim ledxhenkei2 As Integer
        Dim ledxhenkei As Integer

        ' Freezes the flipping while code 99 is set.
        If makudoflg.Text = 99 Then Exit Sub

        ledwarisana = Llist1.Items(0)
        ledxhenkei = Llist1.Items(6)

        ledxhenkei2 = (ledxhenkei + 1) * -1

        If ledwarisana = 3 Then
            If LEDflg2.Text = 0 Then
                ikisaki0.Left = ledxhenkei2
                LEDflg2.Text = 1
            Else
                If LEDflg2.Text = 1 Then
                    ikisaki0.Left = 0
                    LEDflg2.Text = 0

                End If
            End If

        End If

    End Sub

    '幕オート
    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick

        ' Marks that an auto pick has started. Timer1 uses this to re-enable this timer only after
        ' both panels go idle.
        flgzido.Text = 1

        Dim atari As Integer 'サイコロのコマ　ラベル指定
        Dim kaisuu As Integer 'サイコロの目
        Dim ikikaisuu As Integer 'サイコロの目
        Dim wari As Integer 'コマ数
        Dim wari2 As Integer 'コマ数

        Dim ima As String '今画面に出ているものを判定する
        Dim sentaku As String 'サイコロで選んだものを判定する
        Dim i As Integer
        Dim j As Integer

        atari = Llist1.Items(0) '変数の設定
        kaisuu = syuima.Text '今画面に出ているもの
        ikikaisuu = ikiima.Text '今画面に出ているもの
        ' wari and wari2 are the number of frames to draw from for the upper panel (Llist2) and
        ' the lower panel (Llist3). atari, taken from Llist1(0), chooses between upper only (0)
        ' and both panels.
        wari = Llist1.Items(1) 'コマのあたりの数（ｘ）
        wari2 = Llist1.Items(2)
        i = 0
        j = 0

        ' Letter code of the frame now showing. syuima must be a valid index into Llist2.
        ima = Llist2.Items(kaisuu)

        If atari = 0 Then '#サイコロの目常に行うを選んだ場合
            Randomize()

maikaisuu:
            Randomize()
            ' Int(wari × Rnd()) gives an index from 0 to wari - 1. For example, wari = 5 and Rnd =
            ' 0.73 give Int(3.65) = 3.
            kaisuu = Int(wari * Rnd() + 0)
            sentaku = Llist2.Items(kaisuu)
            ' A draw is rejected if it repeats a current "u" or "d", if it is "n", or if it is any
            ' letter other than u, d, f or o. Rejected draws loop back through kurikaesu.
            If sentaku = "u" And ima = "u" Then
                GoTo kurikaesu
            End If
            If sentaku = "d" And ima = "d" Then
                GoTo kurikaesu
            End If

            If sentaku = "n" Then
                GoTo kurikaesu
            End If

            If sentaku = "u" Or sentaku = "d" Or sentaku = "f" Or sentaku = "o" Then
                GoTo tuginikaku
            End If

kurikaesu:
            ' After 20 rejected draws the handler gives up without calling Zido. Timer6 stays
            ' enabled, so the next tick tries again.
            i = i + 1
            If i >= 20 Then
                GoTo sugiyade
            End If

            GoTo maikaisuu

tuginikaku:
            ' The chosen index goes to sosaban.sentaku0, which Zido reads as the upper target. i =
            ' 99 marks success.
            sosaban.sentaku0.Text = kaisuu
            '自動の場合上だとみなす
            i = 99

        ElseIf atari <> 0 Then '#すべての枠を変更して行く
            Randomize()

maikaisuu2:
            Randomize()
            ' Same draw-and-reject loop as the upper-only branch. On success it moves on to also
            ' pick a lower frame.
            kaisuu = Int(wari * Rnd() + 0)
            sentaku = Llist2.Items(kaisuu)
            If sentaku = "u" And ima = "u" Then
                GoTo kurikaesu2
            End If
            If sentaku = "d" And ima = "d" Then
                GoTo kurikaesu2
            End If

            If sentaku = "n" Then
                GoTo kurikaesu2
            End If

            If sentaku = "u" Or sentaku = "d" Or sentaku = "f" Or sentaku = "o" Then
                GoTo tuginonokosi
            End If

kurikaesu2:
            i = i + 1
            If i >= 20 Then
                GoTo sugiyade
            End If

            GoTo maikaisuu2

tuginonokosi:
            sosaban.sentaku0.Text = kaisuu
            '自動の場合上だとみなす
            i = 99
            ' The lower panel's current letter comes from Llist3 at ikiima, so ikiima must be a
            ' valid index into Llist3.
            ima = Llist3.Items(ikikaisuu)

maikaisuu5:
            Randomize()
            kaisuu = Int(wari2 * Rnd() + 0)
            ' The lower pick uses Llist3 and wari2, and ima now holds the lower sign's current
            ' letter.
            sentaku = Llist3.Items(kaisuu)
            If sentaku = "u" And ima = "u" Then
                GoTo kurikaesu5
            End If
            If sentaku = "d" And ima = "d" Then
                GoTo kurikaesu5
            End If

            If sentaku = "n" Then
                GoTo kurikaesu5
            End If

            If sentaku = "u" Or sentaku = "d" Or sentaku = "f" Or sentaku = "o" Then
                GoTo tuginonokosi5
            End If

kurikaesu5:
            j = j + 1
            If j >= 20 Then
                GoTo sugiyade
            End If

            GoTo maikaisuu5

tuginonokosi5:
            ' sentaku1 holds the lower target for Zido. If the lower loop runs out of tries, Zido
            ' still runs on the upper success and sentaku1 keeps its previous value.
            sosaban.sentaku1.Text = kaisuu
            '自動の場合下もあり
            j = 99
        End If

sugiyade:

        ' Zido runs once and Timer6 stops until Timer1 restarts it. Without a success neither
        ' happens.
        If i = 99 Or j = 99 Then
            Timer6.Enabled = False
            Zido()
        End If

    End Sub

    ''' <summary>
    ''' Turns the targets in sosaban.sentaku0 and sentaku1 into motion codes, steps and target
    ''' coordinates, comparing each target with the frame now showing. The style comes from
    ''' Llist1(7) (sihdouhouhou) and the panel mode from Llist1(0) (his). Pairs not listed in the
    ''' table leave everything unchanged.
    ''' </summary>
    Private Sub Zido()
        Dim warix As Integer
        Dim waridoux As Integer
        Dim waridoux2 As Integer
        Dim sidouzahyo As Integer
        Dim sidouzahyo2 As Integer
        Dim linealo As Integer
        Dim sihdouhouhou As Integer
        Dim mekuri As Integer
        Dim imanome As Integer


        Dim his As Integer
        Dim nis As Integer
        Dim sentakuu As Integer
        Dim sentakuui As Integer
        Dim mukai As Integer

        warix = Llist1.Items(3)
        linealo = Llist1.Items(8)
        mekuri = Llist1.Items(5)
        sihdouhouhou = Llist1.Items(7)
        his = Llist1.Items(0)

        '///////////////////////////////////////////////////////////////////////////////////////////////////////////
        'スタンバイ画面に出ているいる葉上記　waridoux , syuima
        '///////////////////////////////////////////////////////////////////////////////////////////////////////////

        '計算
        waridoux = warix + linealo '動く面積
        ' Frame heights: upper is Llist1(3) + Llist1(8), lower is Llist1(5) + Llist1(8).
        waridoux2 = mekuri + linealo '動く面積

        imanome = syuima.Text
        ' Top just past the current upper frame. For example, a frame height of 32 and syuima = 3
        ' give 32 × 4 × -1 = -128. Only the backward branches store this, in zahyoS.
        sidouzahyo = waridoux * (imanome + 1) * -1
        mukai = syuima.Text

        sentakuu = sosaban.sentaku0.Text

        nis = ikiima.Text

        sentakuui = sosaban.sentaku1.Text

        ' Style 4 skips the table and uses codes 10/20, which Timer2 steps. No step is set here
        ' for that style.
        If sihdouhouhou = 4 Then
            GoTo conta
        End If

        ' Styles 0, 1, 2 and 3 pick codes 1/2, 5/6, 51/53 and 30/40. his 0 moves only the upper
        ' panel. his 1 moves both panels the same way. his 2 and 3 animate the upper panel and
        ' jump the lower one instantly.
        If sihdouhouhou = 0 And his = 0 Then GoTo tuginian
        If sihdouhouhou = 1 And his = 0 Then GoTo tuginian1
        If sihdouhouhou = 0 And his = 1 Then GoTo tuginian4
        If sihdouhouhou = 1 And his = 1 Then GoTo tuginian5
        If sihdouhouhou = 0 And his = 2 Then GoTo tuginian7
        If sihdouhouhou = 1 And his = 2 Then GoTo tuginian8
        If sihdouhouhou = 0 And his = 3 Then GoTo tuginian7
        If sihdouhouhou = 1 And his = 3 Then GoTo tuginian8
        If sihdouhouhou = 3 And his = 0 Then GoTo tuginian3
        If sihdouhouhou = 3 And his = 1 Then GoTo tuginian30
        If sihdouhouhou = 2 And his = 0 Then GoTo tuginian2
        If sihdouhouhou = 2 And his = 1 Then GoTo tuginian6
        GoTo owari

tuginian:
        ' A forward target gives code 1. Anything else, including the same frame, gives code 2
        ' with zahyoS set. Both use a step of -1.
        If sentakuu > mukai Then
            syuima.Text = sentakuu
            makudoflg.Text = 1
            syuzoka.Text = -1
        Else
            If sentakuu > mukai Then
            Else
                syuima.Text = sentakuu
                makudoflg.Text = 2
                zahyoS.Text = sidouzahyo
                syuzoka.Text = -1
            End If
        End If
        GoTo owari

tuginian1:
        ' Code 5 with step -1 when moving forward, code 6 with step +1 when moving back. An equal
        ' target leaves the panel untouched.
        If sentakuu > mukai Then
            syuima.Text = sentakuu
            makudoflg.Text = 5
            syuzoka.Text = -1
        Else
            If sentakuu < mukai Then
                syuima.Text = sentakuu
                makudoflg.Text = 6
                syuzoka.Text = 1
            End If
        End If
        GoTo owari

tuginian2:
        If sentakuu > mukai Then
            syuima.Text = sentakuu
            makudoflg.Text = 51
            syuzoka.Text = -1
            ' syuM is the Top one frame height away from the current position. For example, Top
            ' -64 with a height of 32 gives -96 going forward, or -32 going back.
            syuM.Text = syubetsu0.Top - (warix + linealo)
        Else
            If sentakuu < mukai Then
                syuima.Text = sentakuu
                makudoflg.Text = 53
                syuzoka.Text = 1
                syuM.Text = syubetsu0.Top + (warix + linealo)
            End If
        End If
        GoTo owari

' Starts the two-phase move that Timer4 runs: code 30 with step -2 going forward, otherwise code
' 40 with step +2.
tuginian3:
        If sentakuu > mukai Then
            syuima.Text = sentakuu
            makudoflg.Text = 30
            syuzoka.Text = -2
        Else
            If sentakuu > mukai Then
            Else
                syuima.Text = sentakuu
                makudoflg.Text = 40
                syuzoka.Text = 2
            End If
        End If
        GoTo owari

        '////////////////////////////////////////////ここかｒａ２幕

tuginian30:
        If sentakuu > mukai Then
            syuima.Text = sentakuu
            makudoflg.Text = 30
            syuzoka.Text = -2
        Else
            If sentakuu <= mukai Then
                syuima.Text = sentakuu
                makudoflg.Text = 40
                syuzoka.Text = 2
            End If
        End If

        ' Lower panel follows the same 30/40 choice using ikiima, ikizoka and sentaku1.
        If sentakuui > nis Then
            ikiima.Text = sentakuui
            makudoflg2.Text = 30
            ikizoka.Text = -2
        Else
            If sentakuui > nis Then
            Else
                ikiima.Text = sentakuui
                makudoflg2.Text = 40
                ikizoka.Text = 2
            End If
        End If
        GoTo owari

tuginian4:
        If sentakuu > mukai Then
            syuima.Text = sentakuu
            makudoflg.Text = 1
            syuzoka.Text = -1
        Else
            If sentakuu <= mukai Then
                syuima.Text = sentakuu
                makudoflg.Text = 2
                zahyoS.Text = sidouzahyo
                syuzoka.Text = -1
            End If
        End If

        If sentakuui > nis Then
            ikiima.Text = sentakuui
            makudoflg2.Text = 1
            ikizoka.Text = -1
        Else
            If sentakuui > nis Then
            Else
                ikiima.Text = sentakuui
                makudoflg2.Text = 2
                ' The lower equivalent of zahyoS, based on the old ikiima value. For example, a
                ' height of 26 with nis = 1 gives -52.
                zahyoI.Text = waridoux2 * (nis + 1) * -1
                ikizoka.Text = -1
            End If
        End If
        GoTo owari

tuginian5:
        If sentakuu > mukai Then
            syuima.Text = sentakuu
            makudoflg.Text = 5
            syuzoka.Text = -1
        Else
            If sentakuu <= mukai Then
                syuima.Text = sentakuu
                makudoflg.Text = 6
                syuzoka.Text = 1
            End If
        End If

        If sentakuui > nis Then
            ikiima.Text = sentakuui
            makudoflg2.Text = 5
            ikizoka.Text = -1
        Else
            If sentakuui > nis Then
            Else
                ikiima.Text = sentakuui
                makudoflg2.Text = 6
                ikizoka.Text = 1
            End If
        End If
        GoTo owari

tuginian6:
        If sentakuu > mukai Then
            syuima.Text = sentakuu
            makudoflg.Text = 51
            syuzoka.Text = -1
            syuM.Text = syubetsu0.Top - (warix + linealo)

        Else
            If sentakuu < mukai Then
                syuima.Text = sentakuu
                makudoflg.Text = 53
                syuzoka.Text = 1
                syuM.Text = syubetsu0.Top + (warix + linealo)
            End If
        End If

        ' ikiM is the lower panel's one-frame target, like syuM above. An equal target leaves the
        ' lower panel untouched.
        If sentakuui > nis Then
            ikiima.Text = sentakuui
            makudoflg2.Text = 51
            ikizoka.Text = -1
            ikiM.Text = ikisaki0.Top - (mekuri + linealo)

        Else
            If sentakuui >= nis Then
            Else
                ikiima.Text = sentakuui
                makudoflg2.Text = 53
                ikizoka.Text = 1
                ikiM.Text = ikisaki0.Top + (mekuri + linealo)
            End If
        End If
        GoTo owari

tuginian7:
        If sentakuu > mukai Then
            syuima.Text = sentakuu
            makudoflg.Text = 1
            syuzoka.Text = -1
        Else
            If sentakuu <= mukai Then
                syuima.Text = sentakuu
                makudoflg.Text = 2
                zahyoS.Text = sidouzahyo
                syuzoka.Text = -1
            End If
        End If
        ' The lower panel is not animated: its frame is set directly, the step is zeroed, and
        ' LEDflg1 = 1 hands the new Top to Timer3.
        ikiima.Text = sentakuui
        LEDflg1.Text = 1
        ikizoka.Text = 0

        nis = ikiima.Text
        ' No +1 here because nis already holds the new frame. For example, a height of 26 with
        ' frame 2 gives a Top of -52.
        sidouzahyo2 = waridoux2 * nis * -1
        zahyoI.Text = sidouzahyo2

        Timer3.Enabled = True
        ' Resets the horizontal flip that Timer5 runs, so it starts again from Left 0.
        ikisaki0.Left = 0
        LEDflg2.Text = 0
        GoTo owari

tuginian8:
        If sentakuu > mukai Then
            syuima.Text = sentakuu
            makudoflg.Text = 5
            syuzoka.Text = -1
        Else
            If sentakuu <= mukai Then
                syuima.Text = sentakuu
                makudoflg.Text = 6
                syuzoka.Text = 1
            End If
        End If
        ikiima.Text = sentakuui
        LEDflg1.Text = 1
        ikizoka.Text = 0

        nis = ikiima.Text
        sidouzahyo2 = waridoux2 * nis * -1
        zahyoI.Text = sidouzahyo2

        Timer3.Enabled = True
        ikisaki0.Left = 0
        LEDflg2.Text = 0
        GoTo owari

conta:
        ' Style 4 only sets codes, 10 for forward and 20 for back; an equal target sets nothing.
        If sentakuu > mukai Then
            syuima.Text = sentakuu
            makudoflg.Text = 10

        Else
            If sentakuu < mukai Then
                syuima.Text = sentakuu
                makudoflg.Text = 20

            End If
        End If

owari:
    End Sub

    Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer7.Tick
        ' Turns upper codes 52/54 into 51/53 and recomputes syuM one frame height from the current
        ' Top (minus for 52, plus for 54). The timer then turns itself off.
        If makudoflg.Text = 52 Or makudoflg.Text = 54 Then

            Dim warix As Integer
            Dim linealo As Integer

            warix = Llist1.Items(3)
            linealo = Llist1.Items(8)


            '   変更設定 追移動分追加
            If makudoflg.Text = 52 Then
                syuM.Text = syubetsu0.Top - (warix + linealo)
                makudoflg.Text = 51
                Timer7.Enabled = False
            Else
                If makudoflg.Text = 54 Then
                    syuM.Text = syubetsu0.Top + (warix + linealo)
                    makudoflg.Text = 53
                    Timer7.Enabled = False
                Else
                End If

            End If

        End If

    End Sub

    Private Sub Timer8_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer8.Tick
        ' Same conversion for the lower panel, using makudoflg2, ikiM, ikisaki0 and the lower
        ' frame height from Llist1(5).
        If makudoflg2.Text = 52 Or makudoflg2.Text = 54 Then

            Dim warix As Integer
            Dim linealo As Integer

            warix = Llist1.Items(5)
            linealo = Llist1.Items(8)


            '   変更設定 追移動分追加
            If makudoflg2.Text = 52 Then
                ikiM.Text = ikisaki0.Top - (warix + linealo)
                makudoflg2.Text = 51
                Timer8.Enabled = False
            Else
                If makudoflg2.Text = 54 Then
                    ikiM.Text = ikisaki0.Top + (warix + linealo)
                    makudoflg2.Text = 53
                    Timer8.Enabled = False
                Else
                End If

            End If

        End If

    End Sub

End Class
End Namespace
