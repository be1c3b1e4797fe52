' Paints PictureBox1 with one of several diagrams chosen by the form-level value SunHoFg: a
' compass needle over bitmaps, a rotated ring of twelve stars, a fixed star field, an hour dial
' with an optional time hand, or a fan of ten-degree spokes. Every branch reads shared form state,
' such as the compass points, the hoku star table, MyTime and ImageList1. That state must be set
' before a paint, and a repaint must follow for any change to show. Case 12 writes zero into
' hoku(0, 0), the same cell that case 2 reads as its rotation.
Partial Public Class FormCon
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All drawing goes to e.Graphics, so it lasts only until the next repaint, and every
    ''' coordinate is a fixed pixel position in the box.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As _
     System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint

        Dim BlackPen As New Pen(Color.Black)
        Dim BlackBrush As New SolidBrush(Color.Black)
        ' These are declared As Object, so the arithmetic on them relies on late binding and
        ' yields Double results, which CInt then rounds to whole pixels.
        Dim H, DialY, DialX, M As Object
        Dim Y, NorthY As Single
        Dim BlueBrush As System.Drawing.SolidBrush
        Dim RedPen As Pen
        Dim CapX, CapY, Hx, Hy As Object
        Dim Masu(), KazHeiX() As Object

        Dim KenX, KenY, Deg, LabelLen, EndX, EndY, SpokeLen, rX, rY As Object
        Dim Img341 As Image
        Dim Tens As Integer

        ' Any value without a matching Case draws nothing here, but the black pen and brush are
        ' still disposed after the Select.
        Select Case SunHoFg

            Case 1
                ' 方角を描く
                Dim SHP As Pen, SHP1 As SolidBrush, FG1 As Font
                Dim SHImg As Image, SHBufa As Image, SHBlack As SolidBrush, SHGray As SolidBrush

                SHP = New Pen(Color.MidnightBlue)
                SHP1 = New SolidBrush(Color.MidnightBlue)

                ' Bitmap の作成
                SHImg = ImageList1.Images(0)
                SHBufa = ImageList1.Images(2)

                ' 表示する
                e.Graphics.DrawImage(SHImg, 72, 0)
                e.Graphics.DrawImage(SHBufa, 72, 147)

                SHBlack = New SolidBrush(Color.Black)
                ' The needle is two triangles that share the ki-to-mi edge: ki, hi, mi is filled
                ' black and ki, ni, mi is filled gray, so the two halves show different shades,
                ' and the line drawn next traces the shared edge.
                Dim S6 As New Point(CInt(kix), CInt(kiy))
                Dim S7 As New Point(CInt(hix), CInt(hiy))
                Dim S8 As New Point(CInt(mix), CInt(miy))
                Dim Sp1() As Point = {S6, S7, S8}
                e.Graphics.FillPolygon(SHBlack, Sp1)
                SHGray = New SolidBrush(Color.DarkGray)
                Dim S10 As New Point(CInt(nix), CInt(niy))
                Dim Sp2() As Point = {S6, S10, S8}
                e.Graphics.FillPolygon(SHGray, Sp2)

                ' 線（針状）の描画
                e.Graphics.DrawLine(SHP, CInt(kix), CInt(kiy), CInt(mix), CInt(miy))

                ' 円の中に点をつけて表す
                e.Graphics.FillEllipse(SHP1, 106, 110, 20, 20)

                ' 東西南北の表示
                FG1 = New Font("MS UI Gothic", 9, FontStyle.Bold)
                ' Each letter sits at its own stored position (kixt/kiyt and so on), so the labels
                ' move only when that stored state changes.
                e.Graphics.DrawString("北", FG1, BlackBrush, CSng(kixt), CSng(kiyt))
                e.Graphics.DrawString("南", FG1, BlackBrush, CSng(mixt), CSng(miyt))
                e.Graphics.DrawString("西", FG1, BlackBrush, CSng(nixt), CSng(niyt))
                e.Graphics.DrawString("東", FG1, BlackBrush, CSng(hixt), CSng(hiyt))
                SHP.Dispose() : SHP1.Dispose() : SHBlack.Dispose() : SHGray.Dispose() : FG1.Dispose()
                SHImg.Dispose() : SHBufa.Dispose()

            Case 2
                Dim L2Br, L2Br1 As SolidBrush, L2StarX, L2StarY, L2X, L2Y As Object, L2Star As Integer, L2FG As Font
                L2Br = New SolidBrush(Color.DarkBlue)
                L2Br1 = New SolidBrush(Color.Yellow)
                ' A centre of (116, 90) and a 180-pixel circle make the field span 26 to 206
                ' across and 0 to 180 down, and the yellow dot marks the centre.
                L2X = 116 : L2Y = 90
                e.Graphics.FillEllipse(L2Br, CInt(L2X - 90), CInt(L2Y - 90), 180, 180)
                e.Graphics.FillEllipse(L2Br1, CInt(L2X - 2), CInt(L2Y - 2), 3, 3)

                ' Row 0 of hoku: column 0 is the rotation that Hokkyoku set, left as it is so that
                ' every paint draws the same, and column 1 holds each star's working angle in turn.
                For L2Star = 1 To 12
                    ' Stars are rows 1 to 12, with the angle in degrees in column 1 and the
                    ' distance from centre in pixels in column 2. Each is turned by 360 minus the
                    ' rotation. One subtraction only folds sums below 720 into range, e.g. 350 + 20
                    ' = 370 becomes 10.
                    hoku(0, 1) = (360 - hoku(0, 0) + hoku(L2Star, 1))
                    If 360 <= hoku(0, 1) Then
                        hoku(0, 1) = (hoku(0, 1) - 360)
                    End If
                    ' With both signs flipped, a star lands at centre + cos·r across and centre −
                    ' sin·r down, so 0 degrees is right of centre and 90 is above it. For example,
                    ' a working angle of 90 and a distance of 50 put the star at (116, 40).
                    L2StarX = -Math.Cos(hoku(0, 1) * Math.PI / 180)
                    L2StarY = Math.Sin(hoku(0, 1) * Math.PI / 180)
                    L2StarX = L2X - (L2StarX * hoku(L2Star, 2))
                    L2StarY = L2Y - (L2StarY * hoku(L2Star, 2))
                    e.Graphics.FillEllipse(L2Br1, CInt(L2StarX), CInt(L2StarY), 2, 2)
                Next

                L2FG = New Font("MS UI Gothic", 9, FontStyle.Bold)
                ' The letters form a small cross below the circle: 北 on top at y 190, 西 and 東 at
                ' either side at y 205, and 南 underneath at y 220.
                e.Graphics.DrawString("北", L2FG, BlackBrush, 111, 190)
                e.Graphics.DrawString("西", L2FG, BlackBrush, 46, 205)
                e.Graphics.DrawString("東", L2FG, BlackBrush, 181, 205)
                e.Graphics.DrawString("南", L2FG, BlackBrush, 111, 220)
                L2Br.Dispose() : L2Br1.Dispose() : L2FG.Dispose()

            Case 11
                Dim NT_Img As Image
                ' Code 11 shows only the second ImageList bitmap, at the same spot as case 1's top
                ' image.
                NT_Img = ImageList1.Images(1)
                e.Graphics.DrawImage(NT_Img, 72, 0)
                NT_Img.Dispose()

            Case 12 '北極星
                Dim NkX, NkY, NStarX, NStarY As Object, NFont As Font, NStar As Integer
                Dim NT_Br, NT_Br1, NT_Br2 As SolidBrush

                NT_Br = New SolidBrush(Color.DarkBlue)
                NT_Br1 = New SolidBrush(Color.Yellow)
                NT_Br2 = New SolidBrush(Color.Red)
                NkX = 116 : NkY = 45
                ' A flattened 220 by 90 ellipse centred at (116, 45) covers 6 to 226 across and 0
                ' to 90 down.
                e.Graphics.FillEllipse(NT_Br, CInt(NkX - 110), CInt(NkY - 45), 220, 90)
                e.Graphics.FillEllipse(NT_Br1, CInt(NkX - 2), CInt(NkY - 2), 3, 3)

                ' A rotation of zero leaves each star at its table angle. Because hoku(0, 0) is
                ' shared, a later case 2 paint also sees a rotation of 0 unless other code sets it
                ' again.
                hoku(0, 0) = 0
                For NStar = 1 To 12
                    ' Only a sum of 360 or more is folded back, and with a rotation of 0 that
                    ' happens just for table angles of 360 and up.
                    hoku(0, 1) = (hoku(0, 0) + hoku(NStar, 1))
                    If 360 <= hoku(0, 1) Then
                        hoku(0, 1) = (hoku(0, 1) - 360)
                    End If
                    NStarX = -Math.Cos(hoku(0, 1) * Math.PI / 180)
                    NStarY = Math.Sin(hoku(0, 1) * Math.PI / 180)
                    NStarX = NkX - (NStarX * hoku(NStar, 2))
                    NStarY = NkY - (NStarY * hoku(NStar, 2))
                    e.Graphics.FillEllipse(NT_Br1, CInt(NStarX), CInt(NStarY), 2, 2)
                Next

                NFont = New Font("MS UI Gothic", 9, FontStyle.Regular)
                e.Graphics.DrawString("カシオペア座", NFont, NT_Br2, 20, 65)
                e.Graphics.DrawString("北極星", NFont, NT_Br2, 100, 55)
                e.Graphics.DrawString("北斗七星", NFont, NT_Br2, 165, 80)
                NT_Br.Dispose() : NT_Br1.Dispose() : NT_Br2.Dispose() : NFont.Dispose()

            Case 3, 13

                Dim ScaleNo As Integer
                Y = 205
                NorthY = 25
                DialX = 116
                DialY = 200
                Masu = New Object() {100, 110, 120, 125, 129, 132, 135, 132, 129, 125, 120, 110, 100, 170}

                '1.0472日の出入りの角度(度）  8.335/60/(24-（6:00-16:35））*360
                KazHeiX = New Object() {270, 294, 316, 331, 343, 352, 360, 368, 377, 389, 404, 426, 450, 0}

                ' KazHeiX holds each hour line's bearing in degrees, clockwise from straight up:
                ' index 0 (6 o'clock) is 270, pointing left; index 6 (noon) is 360, straight up;
                ' index 12 is 450, pointing right. Slot 13 starts at 0 and receives the hand's
                ' bearing.
                BlueBrush = New System.Drawing.SolidBrush(Color.MidnightBlue)

                RedPen = New Pen(System.Drawing.Color.Red)

                ' Code 3 is the full-size dial with a hand for the current time, while code 13 is
                ' a reduced copy with a fixed red line instead.
                If SunHoFg = 3 Then
                    e.Graphics.DrawLine(BlackPen, 116, 40, 116, 50)
                    H = Hour(MyTime)
                    M = Minute(MyTime)
                    ' Each hour takes the segment from its own line to the next and moves along it
                    ' by the minutes; for example, 9:30 gives (343 − 331) / 60 × 30 + 331 = 337.
                    ' Hours 0 to 5 use the same segments as 12 to 17. Hours 18 to 23 match no
                    ' case, so slot 13 stays 0 and no hand is drawn.
                    Select Case H
                        Case 6
                            KazHeiX(13) = ((KazHeiX(1) - KazHeiX(0)) / 60 * M) + KazHeiX(0)
                        Case 7
                            KazHeiX(13) = ((KazHeiX(2) - KazHeiX(1)) / 60 * M) + KazHeiX(1)
                        Case 8
                            KazHeiX(13) = ((KazHeiX(3) - KazHeiX(2)) / 60 * M) + KazHeiX(2)
                        Case 9
                            KazHeiX(13) = ((KazHeiX(4) - KazHeiX(3)) / 60 * M) + KazHeiX(3)
                        Case 10
                            KazHeiX(13) = ((KazHeiX(5) - KazHeiX(4)) / 60 * M) + KazHeiX(4)
                        Case 11
                            KazHeiX(13) = ((KazHeiX(6) - KazHeiX(5)) / 60 * M) + KazHeiX(5)
                        Case 12, 0
                            KazHeiX(13) = ((KazHeiX(7) - KazHeiX(6)) / 60 * M) + KazHeiX(6)
                        Case 13, 1
                            KazHeiX(13) = ((KazHeiX(8) - KazHeiX(7)) / 60 * M) + KazHeiX(7)
                        Case 14, 2
                            KazHeiX(13) = ((KazHeiX(9) - KazHeiX(8)) / 60 * M) + KazHeiX(8)
                        Case 15, 3
                            KazHeiX(13) = ((KazHeiX(10) - KazHeiX(9)) / 60 * M) + KazHeiX(9)
                        Case 16, 4
                            KazHeiX(13) = ((KazHeiX(11) - KazHeiX(10)) / 60 * M) + KazHeiX(10)
                        Case 17, 5
                            KazHeiX(13) = ((KazHeiX(12) - KazHeiX(11)) / 60 * M) + KazHeiX(11)
                    End Select
                    ' Zero is the unset value from the initialiser, and any matched hour yields at
                    ' least 270, so a real bearing is never mistaken for it.
                    If KazHeiX(13) = 0 Then
                    Else
                        ' The pair cos(90 − a) across and −sin(90 − a) down turns a bearing into a
                        ' screen direction. A bearing of 360 gives (0, −1), straight up, so a noon
                        ' hand 170 long from (116, 200) ends at (116, 30).
                        CapX = Math.Cos(((90 - KazHeiX(13)) * Math.PI / 180))
                        CapY = -Math.Sin(((90 - KazHeiX(13)) * Math.PI / 180))
                        Hx = DialX + (CapX * Masu(13))
                        Hy = DialY + (CapY * Masu(13))
                        e.Graphics.DrawLine(RedPen, CInt(Hx), CInt(Hy), CInt(DialX), CInt(DialY))
                    End If
                Else
                    ' The reduced dial moves its centre up to y 90, and the compass letters move
                    ' up with it.
                    Y = 85
                    NorthY = 0
                    DialY = 90

                    ' Only the 13 hour spokes are scaled; for example, noon's 135 becomes 63.45.
                    ' Slot 13 keeps 170 because this branch draws no hand.
                    For ScaleNo = 0 To 12
                        Masu(ScaleNo) = Masu(ScaleNo) * 0.47
                    Next

                    e.Graphics.DrawLine(RedPen, 50, 10, CInt(DialX), CInt(DialY))
                End If

                ' 東西南北の表示
                Dim FG11 As Font, HourNo As Integer
                FG11 = New Font("MS UI Gothic", 9, FontStyle.Bold)

                '               文字を描き込みます
                e.Graphics.DrawString("北", FG11, BlackBrush, 110, NorthY)
                ' 南 sits 15 pixels below the 西/東 row and 北 sits at NorthY, so the letters follow
                ' whichever layout the branch chose.
                e.Graphics.DrawString("南", FG11, BlackBrush, 110, (Y + 15))
                e.Graphics.DrawString("西", FG11, BlackBrush, 15, Y)
                e.Graphics.DrawString("東", FG11, BlackBrush, 205, Y)

                For HourNo = 0 To 12
                    CapX = Math.Cos(((90 - KazHeiX(HourNo)) * Math.PI / 180))
                    CapY = -Math.Sin(((90 - KazHeiX(HourNo)) * Math.PI / 180))
                    Hx = DialX + (CapX * Masu(HourNo))
                    Hy = DialY + (CapY * Masu(HourNo))
                    e.Graphics.DrawLine(BlackPen, CInt(Hx), CInt(Hy), CInt(DialX), CInt(DialY))
                    ' Each label sits 10 pixels beyond the spoke end across and 12 beyond it down,
                    ' along the same bearing.
                    Hx = DialX + (CapX * (Masu(HourNo) + 10))
                    Hy = DialY + (CapY * (Masu(HourNo) + 12))

                    Select Case HourNo
                        Case 0 To 6 'ここは調整がつかない（数値）
                            e.Graphics.DrawString(CStr(HourNo + 6), FG11, BlueBrush, CSng(Hx - 5), CSng(Hy))
                        Case 7 To 10
                            e.Graphics.DrawString(CStr(HourNo - 6), FG11, BlackBrush, CSng(Hx), CSng(Hy))
                        Case 11, 12
                            e.Graphics.DrawString(CStr(HourNo - 6), FG11, BlackBrush, CSng(Hx - 5), CSng(Hy))
                    End Select
                Next
                BlueBrush.Dispose() : RedPen.Dispose() : FG11.Dispose()

            Case 4, 14 '黄緯

                ' The full-size fan has its vertex at (170, 225), spokes 115 long and labels at
                ' radius 140.
                KenX = 170 : KenY = 225 : SpokeLen = 115
                LabelLen = 140
                ' Code 14 draws a smaller fan over the fourth ImageList bitmap. For example, at
                ' Tens 36 its spoke ends at (160, 20) and its label at (160, 0).
                If SunHoFg = 14 Then
                    KenX = 160 : KenY = 85 : SpokeLen = 65
                    LabelLen = 85
                    '背景
                    Img341 = ImageList1.Images(3)
                    e.Graphics.DrawImage(Img341, 30, 0)
                    Img341.Dispose()
                End If
                ' The 5 by 5 dot has its top-left corner, not its centre, at the vertex.
                e.Graphics.FillEllipse(BlackBrush, CInt(KenX), CInt(KenY), 5, 5)

                ' Tens 27 to 36 gives 270 to 360 degrees, from left horizontal to straight up,
                ' labelled 0 to 90. At Tens 30 the spoke points up-left, 30 degrees above
                ' horizontal, labelled 30.
                For Tens = 27 To 36
                    Deg = Tens * 10
                    rX = Math.Cos(((90 - Deg) * Math.PI / 180)) '　緯度（三角関数）
                    rY = -Math.Sin(((90 - Deg) * Math.PI / 180))
                    EndX = KenX + (rX * SpokeLen)
                    EndY = KenY + (rY * SpokeLen)

                    e.Graphics.DrawLine(BlackPen, CInt(EndX), CInt(EndY), CInt(KenX), CInt(KenY))

                    ' Labels go at radius LabelLen, beyond the spoke length SpokeLen.
                    EndX = KenX + (rX * LabelLen)
                    EndY = KenY + (rY * LabelLen)

                    Dim FG341 As Font
                    FG341 = New Font("MS UI Gothic", 9, FontStyle.Bold)
                    ' Str puts a leading space before non-negative numbers, so the labels read "
                    ' 0" to " 90". The 視点 caption is drawn at the same point on every pass of the
                    ' loop.
                    e.Graphics.DrawString(Str((Tens - 27) * 10), FG341, BlackBrush, CSng(EndX), CSng(EndY))
                    e.Graphics.DrawString("視点", FG341, BlackBrush, CSng(KenX + 10), CSng(KenY - 3))
                    FG341.Dispose()
                Next

        End Select
        ' Pens, brushes, fonts and the ImageList's image copies are made anew on each paint and
        ' are released when it is done.
        BlackPen.Dispose() : BlackBrush.Dispose()
    End Sub

End Class
