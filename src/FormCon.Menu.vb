' Drives the form's page switching. Menu clicks and the draw button pick a compass, pole star,
' sundial, height, memo or explanation page. Each page routine records itself in SunHoFg, shows or
' hides the shared controls, computes its values and repaints PictureBox1. SunHoFg is the shared
' state: Byouga redraws whatever page it names, and the list item uses it, with extra values 51–53
' and 110–140, to step through alternative text box layouts. MyTime is the other shared input;
' SunCompass, Hokkyoku and Hidokei read it, so it must be set before they run.
Option Strict Off
Imports System
Imports System.Xml
Partial Public Class FormCon
    Inherits System.Windows.Forms.Form

#Region " コントロール "

    'クラスの定義
#End Region

#Region " メニュー処理 "
    ''' <summary>
    ''' Dispatches on the clicked item's caption text, not on which MenuItem raised the event, so
    ''' changing a caption without changing the matching string here makes that item do nothing.
    ''' File items run only after a Yes in the confirmation box; No leaves everything unchanged.
    ''' </summary>
    Private Sub MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MISou.Click, MIBouHoz.Click, MISokHoz.Click, MIPoCHoz.Click, MISokTui.Click, MIHokTui.Click, MITaiTui.Click, MIBouYom.Click, MIBou.Click, MISok.Click, MIHid.Click, MIHok.Click, MITai.Click, MIList.Click, MIEnd.Click, MISet.Click, MIVer.Click, MITyo.Click, MIPoCYom.Click, MIHidTui.Click

        Dim menuText As String = CType(sender, System.Windows.Forms.MenuItem).Text
        If menuText = "ポコンパスの読込(PoCo4.xml)" Then
            Dim answer = MsgBox("PoCo4.xmlを読込みます", MsgBoxStyle.YesNo, "ポコンパス")
            If answer = MsgBoxResult.Yes Then
                'ポコンパスの読込
                PoCoYomikomi()
            End If

        ElseIf menuText = "ポコンパスの保存(PoCo4.xml)" Then
            Dim answer = MsgBox("PoCo4.xmlを保存します", MsgBoxStyle.YesNo, "ポコンパス")
            If answer = MsgBoxResult.Yes Then
                'ポコンパスの保存
                PoCoHozon()
            End If

        ElseIf menuText = "測高の追加保存(PoCo4Sok.csv)" Then
            Dim answer = MsgBox("PoCo4Sok.csvを保存します", MsgBoxStyle.YesNo, "ポコンパス")
            If answer = MsgBoxResult.Yes Then
                'ポコンパスの追加保存(測高)
                PoCoSokTuiHozon()
            End If

        ElseIf menuText = "防災メモの読込(PoCo4Bou.txt)" Then
            Dim answer = MsgBox("PoCo4Bou.txtを読込みます", MsgBoxStyle.YesNo, "ポコンパス")
            If answer = MsgBoxResult.Yes Then
                'ポコンパスの読込(防災メモ)
                PoCoBouYomikomi()
            End If

        ElseIf menuText = "防災メモの保存(PoCo4Bou.txt)" Then
            Dim answer = MsgBox("PoCo4Bou.txtを保存します", MsgBoxStyle.YesNo, "ポコンパス")
            If answer = MsgBoxResult.Yes Then
                'ポコンパスの保存(防災メモ)
                PoCoBouHozon()
            End If

        ElseIf menuText = "終了" Then
            Dim answer = MsgBox("ポコンパスを終了します", MsgBoxStyle.YesNo, "ポコンパス")
            If answer = MsgBoxResult.Yes Then
                'ポコンパスの終了
                Me.Close()
            End If

        ElseIf menuText = "太陽コンパス" Then
            ' The compass and pole star items start from the current clock, while the draw button
            ' parses the time typed on the page instead.
            MyTime = Now
            SunCompass() 'SunHoFg = 1

        ElseIf menuText = "北極星" Then
            MyTime = Now
            Hokkyoku() 'SunHoFg = 2

        ElseIf menuText = "日時計" Then
            ' MyTime is not updated here, so the sundial shows whichever time the last page or the
            ' draw button left in MyTime.
            Hidokei() 'SunHoFg = 3

        ElseIf menuText = "測高" Then
            Sokkou() 'SunHoFg = 4

        ElseIf menuText = "防災" Then
            Bousai() 'SunHoFg = 5

        ElseIf menuText = "リスト" Then
            ' Cycles layouts for the current page. The memo page goes 5, 51, 52, 53 and back to 5,
            ' enlarging one memo box at a time. An explanation page 11–14 toggles with ten times
            ' its number, so 12 becomes 120 and then 12 again. Any other page, the compass pages
            ' included, only gets a message.
            Select Case SunHoFg

                Case 5
                    TextBoxBou1.Location = New Point(2, 2)
                    TextBoxBou1.Size = New Size(236, 264)
                    SunHoFg = 51
                ' Hides the enlarged box and returns it to its small slot before TextBoxBou3 takes
                ' the full area.
                Case 51
                    TextBoxBou1.Visible = False
                    TextBoxBou3.Location = New Point(2, 2)
                    TextBoxBou3.Size = New Size(236, 264)
                    TextBoxBou1.Location = New Point(2, 28)
                    TextBoxBou1.Size = New Size(96, 110)
                    SunHoFg = 52
                Case 52
                    TextBoxBou3.Visible = False
                    TextBoxBou2.Location = New Point(2, 2)
                    TextBoxBou2.Size = New Size(236, 264)
                    TextBoxBou3.Location = New Point(2, 140)
                    TextBoxBou3.Size = New Size(96, 64)
                    SunHoFg = 53
                ' Ends the cycle with all three boxes visible and TextBoxBou2 as a 236-by-60 strip
                ' at y = 204, where TextBoxBou3 (140 + 64) ends.
                Case 53
                    TextBoxBou1.Visible = True
                    TextBoxBou3.Visible = True
                    TextBoxBou2.Location = New Point(2, 2 + 200 + 2)
                    TextBoxBou2.Size = New Size(236, 60)
                    SunHoFg = 5

                ' Multiplying by ten marks the enlarged state and keeps the page number
                ' recoverable. Byouga has no case for 110–140, so the draw button does nothing
                ' until the list item shrinks the text back.
                Case 11, 12, 13, 14
                    TextBox2.Location = New Point(4, 4)
                    TextBox2.Size = New Size(232, 260)
                    SunHoFg = 10 * SunHoFg

                Case 110, 120, 130, 140

                    TextBox2.Location = New Point(4, 128)
                    TextBox2.Size = New Size(232, 136)
                    ' The division gives a Double such as 11.0, which CInt turns back into the
                    ' exact page number.
                    SunHoFg = CInt(SunHoFg / 10)
                Case Else

                    MsgBox("このページでリスト表示はありません", , "リスト")
            End Select

        ElseIf menuText = "設定" Then
            Set1()

        ElseIf menuText = "太陽コンパスについて" Then
            'ポコンパスの使い方　太陽コンパス原理
            SunCompassGenri()
        ElseIf menuText = "北極星について" Then
            'ポコンパスの使い方　北斗七星と北極星原理
            HokkyokuGenri()
        ElseIf menuText = "日時計について" Then
            'ポコンパスの使い方　日時計原理
            HidokeiGenri()
        ElseIf menuText = "測高について" Then
            'ポコンパスの使い方　測高原理
            SokkouGenri()
        ElseIf menuText = "操作方法と注意事項" Then
            'ポコンパスの基本操作-操作方法と注意事項
            SouTyuui()

        ElseIf menuText = "著作権" Then
            'ポコンパスの著作権
            Tyosaku()

        ElseIf menuText = "バージョン情報" Then
            MsgBox("ポコンパス v4.0.0 cf1f1" + vbCrLf + "作成 平成２０年１１月２９日" + vbCrLf + ".NET Compact Framework 1.*版" + vbCrLf + ".NET Framework 1.*版", MsgBoxStyle.OkOnly, "バージョン情報")
        End If
    End Sub

#End Region

#Region " ボタンクリック処理 "
    ''' <summary>
    ''' Redraws the page SunHoFg names. With bfg True, the time pages rebuild MyTime from the date
    ''' part in Label5 joined to the text typed in TextBox1; with False they take the clock. The
    ''' height page recomputes from its input boxes either way, and explanation pages just reload
    ''' their text.
    ''' </summary>
    Private Sub Byouga(ByVal bfg As Boolean)
        Try
            Select Case SunHoFg   '表示選択

                Case 1 '0ポコンパス初期　1太陽コンパス　11太陽コンパス原理　2北極星　12北極星原理 3日時計　13日時計原理
                    If bfg = True Then
                        ' Label5 ends with a space, so the joined string reads as date, space,
                        ' time. An unreadable entry throws before MyTime is assigned, so MyTime
                        ' keeps its old value and the page is not redrawn.
                        MyTime = CDate(Label5.Text + TextBox1.Text)
                    Else
                        MyTime = Now
                    End If
                    SunCompass() 'SunHoFg = 1
                Case 2
                    If bfg = True Then
                        ' On this page Label5 holds only the year and TextBox1 holds month, day
                        ' and time, so the user can change the date as well.
                        MyTime = CDate(Label5.Text + TextBox1.Text)
                    Else
                        MyTime = Now
                    End If
                    Hokkyoku() 'SunHoFg = 2
                Case 3
                    If bfg = True Then
                        MyTime = CDate(Label5.Text + TextBox1.Text)
                    Else
                        MyTime = Now
                    End If
                    Hidokei() 'SunHoFg = 3
                Case 4
                    ' bfg is ignored here because the height depends only on the Sokkou input
                    ' boxes.
                    Sokkou() 'SunHoFg = 4
                Case 5
                    ' SunHoFg holds 99, not 5, while Bousai runs.
                    SunHoFg = 99
                    Bousai() 'SunHoFg = 5

                Case 11
                    SunCompassGenri() 'SunHoFg = 11
                Case 12
                    HokkyokuGenri() 'SunHoFg = 12
                Case 13
                    HidokeiGenri() 'SunHoFg = 13
                Case 14
                    SokkouGenri() 'SunHoFg = 14

            End Select

        Catch ex As Exception
            ' Any failure, such as text CDate cannot read, is shown in a box and does not escape
            ' the handler.
            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Always uses the typed time, so editing TextBox1 and pressing the button draws for that
    ''' moment.
    ''' </summary>
    Private Sub ButtonByo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonByo.Click
        Byouga(True)
    End Sub
#End Region

    ''' <summary>
    ''' Solar compass page. It turns MyTime's hour and minute into a direction, then stores points
    ''' on a circle of radius 50 around (116, 120) in class fields, which are drawn when PictureBox1
    ''' repaints.
    ''' </summary>
    Private Sub SunCompass() '太陽コンパス
        'SunHo表示
        SunHoFg = 1

        BouHyouji(False)
        Set1Hyouji(False)
        SokkouHyouji(False)
        Label5.Visible = True
        TextBox1.Visible = True
        TextBox2.Visible = False
        ButtonByo.Visible = True
        PictureBox1.Visible = True
        ButtonByo.Text = "描画"

        ' These are declared As Object, so with Option Strict Off the arithmetic below is
        ' late-bound and carried out in Double.
        Dim angle As Object
        Dim m1 As Object
        Dim nowMinute As Object

        Dim nowHour As Object
        Dim ch As Object
        Dim sh As Object
        Dim kix1 As Object
        Dim kiy1 As Object


        nowHour = Hour(MyTime)
        nowMinute = Minute(MyTime)
        Label5.Size = New Size(102, 16)
        TextBox1.Location = New Point(106, 4)
        TextBox1.Size = New Size(82, 23)

        ' Byouga joins and parses exactly these formats, so changing them changes what CDate
        ' receives.
        Label5.Text = Format(MyTime, "yyyy/MM/dd ")
        TextBox1.Text = Format(MyTime, "HH:mm:ss")

        ' At 12:00, angle = 12*30 + 0 = 360 and m1 = 90, so angle becomes 180 - 90 = 90. In
        ' general the result is 270 - 15*hour - 0.25*minute, which falls 15 degrees per hour.
        angle = nowHour * 30 + nowMinute * 0.5#
        m1 = angle - 270
        angle = angle / 2 - m1

        'この角度でマークする
        ch = Math.Cos((90 - angle) * Math.PI / 180)
        ' The sine is negated because screen y grows downward. At angle 90, ch = 1 and sh = 0, so
        ' kix1 = 66 and kiy1 = 120, a point 50 pixels left of the centre.
        sh = -Math.Sin((90 - angle) * Math.PI / 180)
        kix1 = 116 - ch * 50
        kiy1 = 120 - sh * 50

        ' The inner point sits at a fifth of the radius, giving (106, 120) in the 12:00 example.
        hix = CSng(116 - ch * 50 * 0.2)
        hiy = CSng(120 - sh * 50 * 0.2)

        'ノッペラボウ
        nix = 232 - CSng(hix)
        ' Subtracting from 232 and 240, twice the centre, reflects the point through (116, 120),
        ' giving (126, 120) at 12:00.
        niy = 240 - CSng(hiy)

        ' The t points are the full-radius point or its mirror shifted 5 pixels left and up,
        ' giving (161, 115) here and (61, 115) for hixt, hiyt at 12:00.
        nixt = CInt(232 - CSng(kix1) - 5)
        niyt = CInt(240 - CSng(kiy1) - 5)

        'lastTime
        hixt = CInt(CSng(kix1) - 5)
        hiyt = CInt(CSng(kiy1) - 5)

        '================================================================================
        angle = angle - 90
        ' Second set, a quarter turn back. At 12:00 angle becomes 0, so ch is about 0 and sh = -1,
        ' which puts the full-radius point at (116, 170).
        ch = Math.Cos((90 - angle) * Math.PI / 180)
        sh = -Math.Sin((90 - angle) * Math.PI / 180)
        kix1 = 116 - ch * 50
        kiy1 = 120 - sh * 50

        ' The inner point is at 0.7 of the radius, (116, 155) at 12:00, and its mirror in mix, miy
        ' is (116, 85).
        kix = CSng(116 - ch * 50 * 0.7)
        kiy = CSng(120 - sh * 50 * 0.7)

        'ノッペラボウ
        mix = 232 - CSng(kix)
        miy = 240 - CSng(kiy)

        'lastTime
        kixt = CInt(CSng(kix1) - 5)
        kiyt = CInt(CSng(kiy1) - 5)

        'ノッペラボウ
        mixt = CInt(232 - CSng(kix1) - 5)
        miyt = CInt(240 - CSng(kiy1) - 5)

        ' Refresh repaints at once so the new field values are drawn.
        PictureBox1.Refresh()
    End Sub
    ''' <summary>
    ''' Pole star page. It turns the month, day, hour and minute of MyTime into one angle in hoku(0,
    ''' 0), kept from 0 to under 360, which is drawn when PictureBox1 repaints.
    ''' </summary>
    Private Sub Hokkyoku() '北斗七星と北極星
        'SunHo表示
        SunHoFg = 2

        BouHyouji(False)
        Set1Hyouji(False)
        SokkouHyouji(False)
        Label5.Visible = True
        TextBox1.Visible = True
        TextBox2.Visible = False
        ButtonByo.Visible = True
        PictureBox1.Visible = True
        ButtonByo.Text = "描画"

        Dim nowHours As Object

        Dim NowMonth As Object
        Dim NowDay As Object


        NowMonth = Month(MyTime)
        NowDay = Day(MyTime)

        Label5.Size = New Size(54, 16)
        TextBox1.Location = New Point(56, 4)
        TextBox1.Size = New Size(82 + 52, 23)

        Label5.Text = Format(MyTime, "yyyy/")
        TextBox1.Text = Format(MyTime, "MM/dd HH:mm:ss")
        '上を基準として右回転

        '初期の真南は１２月上旬17時(23時)です
        'ここ３０・６０・９０年で北極星の位置は0.70度動く
        '１年の移動は0.70/30です-0.023度/年　移動は0.0005度/日

        'csの基準は１月１日正子です

        '１時間の移動は360/24です15度/時　移動は0.25度/分

        'SunHo用に変換　真北は270度にする

        'csの基準は１月１日正子です
        'sunhoの基準は１２月初２３時です
        '->-31+23=-8の１２月初８時、+1年

        If NowDay > 30 Then
            ' Day 31 counts as 30, so the day term never exceeds the 30 degrees that one month
            ' adds.
            NowDay = 30
        End If

        'この値においてある時刻が北極星の位置
        '１２月上旬の場合 '-15*8=-120ddo
        nowHours = Hour(MyTime) + Minute(MyTime) / 60
        ' hoku = 390 - 30*month - day + 360 - 15*hours, where hours includes minutes as a fraction
        ' and seconds are ignored. Example: day 1 of month 1 at 12:00 gives 390 - 30 - 1 + 360 -
        ' 180 = 539, which wraps to 179.
        hoku(0, 0) = 30 * 13 - 30 * NowMonth
        hoku(0, 0) = hoku(0, 0) - NowDay
        hoku(0, 0) = 15 * 24 - (nowHours * 15) + hoku(0, 0)
        ' With month 1–12, day 1–30 and hours under 24, the raw value lies between 0.25 and 719,
        ' so one add or subtract of 360 is enough.
        If hoku(0, 0) < 0 Then
            hoku(0, 0) = hoku(0, 0) + 360
        End If
        If hoku(0, 0) >= 360 Then
            hoku(0, 0) = hoku(0, 0) - 360
        End If

        PictureBox1.Refresh()
    End Sub

    ''' <summary>
    ''' Sundial page. Only the shown time changes here; the picture comes from the repaint.
    ''' </summary>
    Private Sub Hidokei() '日時計
        'sunho表示
        SunHoFg = 3

        BouHyouji(False)
        Set1Hyouji(False)
        SokkouHyouji(False)
        Label5.Visible = True
        TextBox1.Visible = True
        TextBox2.Visible = False
        ButtonByo.Visible = True
        PictureBox1.Visible = True
        ButtonByo.Text = "描画"

        Label5.Size = New Size(102, 16)
        TextBox1.Location = New Point(106, 4)
        TextBox1.Size = New Size(82, 23)
        Label5.Text = Format(MyTime, "yyyy/MM/dd ")
        ' No seconds are shown, so drawing from the button parses the time with zero seconds.
        TextBox1.Text = Format(MyTime, "HH:mm")

        PictureBox1.Refresh()
    End Sub

    ''' <summary>
    ''' Height page. It shows the Sokkou input boxes, a caption in Label5 and the computed height in
    ''' TextBox1.
    ''' </summary>
    Private Sub Sokkou() '測高
        'sunho表示
        SunHoFg = 4

        BouHyouji(False)
        Set1Hyouji(False)
        SokkouHyouji(True)
        Label5.Visible = True
        TextBox1.Visible = True
        TextBox2.Visible = False
        ButtonByo.Visible = True
        PictureBox1.Visible = True
        ButtonByo.Text = "計算"

        Label5.Size = New Size(100, 18)
        TextBox1.Location = New Point(106, 4)
        TextBox1.Size = New Size(82 + 2, 23)

        ' Label5 is a caption here, not a date, but Byouga never parses it on this page because
        ' case 4 skips CDate.
        Label5.Text = "目標物の高さ"
        ' height = s1 * s3 * s4 * tan(s2 degrees) + s5. Example: 10, 1, 1, 45, 1.5 gives 11.5.
        ' Empty or non-numeric fields make CSng throw; the menu and the button alike then show a
        ' message and keep the last result. The format drops a leading zero, so 0.5 shows as ".5".
        Try
            TextBox1.Text = Format(CSng(TextBoxSokkou1.Text) * CSng(TextBoxSokkou3.Text) * CSng(TextBoxSokkou4.Text) * Math.Tan(CSng(TextBoxSokkou2.Text) * Math.PI / 180) + CSng(TextBoxSokkou5.Text), "#,###.###")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        PictureBox1.Refresh()
    End Sub

    ''' <summary>
    ''' Explanation pages 11–14 share one layout: a small text box at (4, 128) under the picture,
    ''' filled from PoCoText index 0–3. The list item can enlarge it and later restores exactly this
    ''' position and size.
    ''' </summary>
    Private Sub SunCompassGenri() '太陽コンパス原理
        'sunho表示
        SunHoFg = 11

        BouHyouji(False)
        Set1Hyouji(False)
        SokkouHyouji(False)
        Label5.Visible = False
        TextBox1.Visible = False

        ButtonByo.Visible = True
        PictureBox1.Visible = True
        ButtonByo.Text = "描画"

        TextBox2.Text = PoCoText(0)
        TextBox2.Location = New Point(4, 128)
        TextBox2.Size = New Size(232, 136)
        TextBox2.Visible = True

        PictureBox1.Refresh()
    End Sub

    ''' <summary>
    ''' Same layout as the other explanation pages, using PoCoText(1).
    ''' </summary>
    Private Sub HokkyokuGenri() '北斗七星と北極星原理
        'sunho表示
        SunHoFg = 12

        BouHyouji(False)
        Set1Hyouji(False)
        SokkouHyouji(False)
        Label5.Visible = False
        TextBox1.Visible = False

        ButtonByo.Visible = True
        PictureBox1.Visible = True
        ButtonByo.Text = "描画"

        TextBox2.Text = PoCoText(1)
        TextBox2.Location = New Point(4, 128)
        TextBox2.Size = New Size(232, 136)
        TextBox2.Visible = True
        PictureBox1.Refresh()
    End Sub

    ''' <summary>
    ''' Uses PoCoText(2); the draw button on this page only reloads it.
    ''' </summary>
    Private Sub HidokeiGenri() '日時計原理
        'sunho表示
        SunHoFg = 13

        BouHyouji(False)
        Set1Hyouji(False)
        SokkouHyouji(False)
        Label5.Visible = False
        TextBox1.Visible = False

        ButtonByo.Visible = True
        PictureBox1.Visible = True
        ButtonByo.Text = "描画"

        TextBox2.Text = PoCoText(2)
        TextBox2.Location = New Point(4, 128)
        TextBox2.Size = New Size(232, 136)
        TextBox2.Visible = True
        PictureBox1.Refresh()

    End Sub

    ''' <summary>
    ''' Uses PoCoText(3). The Sokkou input boxes stay hidden here, unlike on the height page itself.
    ''' </summary>
    Private Sub SokkouGenri() '測高原理
        'sunho表示
        SunHoFg = 14

        BouHyouji(False)
        Set1Hyouji(False)
        SokkouHyouji(False)
        Label5.Visible = False
        TextBox1.Visible = False

        ButtonByo.Visible = True
        PictureBox1.Visible = True
        ButtonByo.Text = "描画"

        TextBox2.Text = PoCoText(3)
        TextBox2.Location = New Point(4, 128)
        TextBox2.Size = New Size(232, 136)
        TextBox2.Visible = True
        PictureBox1.Refresh()
    End Sub

End Class
