' Jobs 8 to 16: the drawing pages, the height page, the disaster page, リスト, settings and help.
Public Class PageJobTests

    ''' <summary>
    ''' Matches only exact pure red, which is why the sundial test searches a small square rather
    ''' than a single pixel.
    ''' </summary>
    Private Shared Function IsRed(c As Color) As Boolean
        Return c.R = 255 AndAlso c.G = 0 AndAlso c.B = 0
    End Function

    <Fact>
    Public Sub SunCompassPlacesTheDirectionsFromHourAndMinute()
        Using p As New Poco
            ' Setting the MyTime field directly makes the drawing independent of the clock.
            p("MyTime") = #12/15/2026 12:00:00 PM#
            p.Run("SunCompass")
            ' Label5 carries the date with a trailing space, and TextBox1 carries the time.
            Assert.Equal("2026/12/15 ", p("Label5").Text)
            Assert.Equal("12:00:00", p("TextBox1").Text)
            ' At noon, with the top towards the sun: north below, south above, east left.
            Assert.Equal({111, 165, 111, 65, 61, 115, 161, 115},
                         {p("kixt"), p("kiyt"), p("mixt"), p("miyt"), p("hixt"), p("hiyt"), p("nixt"), p("niyt")})
            ' Painting has no expected picture here; it only has to run without throwing.
            p.Paint().Dispose()

            ' An edited time is read back by the button: at 18:00 east is below.
            p("TextBox1").Text = "18:00:00"
            ' ButtonByo parses TextBox1 back into MyTime and recomputes the positions; the point
            ' that was at (111, 165) for ki at noon is now hi's.
            p("ButtonByo").PerformClick()
            Assert.Equal(#12/15/2026 6:00:00 PM#, p("MyTime"))
            Assert.Equal({111, 165}, {p("hixt"), p("hiyt")})
        End Using
    End Sub

    <Fact>
    Public Sub UnreadableTimeGivesAMessage()
        Using p As New Poco
            p("MyTime") = #12/15/2026 12:00:00 PM#
            p.Run("SunCompass")
            p("TextBox1").Text = "xx"
            ' An unparsable time gives a message, and MyTime keeps its noon value.
            Assert.NotNull(p.Answer(DialogResult.OK, Sub() p("ButtonByo").PerformClick()))
            Assert.Equal(#12/15/2026 12:00:00 PM#, p("MyTime"))
        End Using
    End Sub

    <Fact>
    Public Sub PoleStarDrawsTheSamePictureOnEveryPaint()
        Using p As New Poco
            p("MyTime") = #1/1/2026#
            p.Run("Hokkyoku")
            ' Day 1 gives 359 here; day 30, which the 31st counts as, gives 330.
            Assert.Equal(359.0, p("hoku")(0, 0))
            ' The box shows month/day and the time, without the year.
            Assert.Equal("01/01 00:00:00", p("TextBox1").Text)
            ' Both paints are compared over the whole 232 by 238 bitmap, so painting must leave no
            ' state that changes the next picture.
            Using first = p.Paint(), second = p.Paint()
                ' Star 1 (25 degrees, 61 px) turned by 360 - 359 lands right of and above the pole.
                Assert.Equal(Color.Yellow.ToArgb(), first.GetPixel(171, 63).ToArgb())
                For x = 0 To 231
                    For y = 0 To 237
                        Assert.Equal(first.GetPixel(x, y), second.GetPixel(x, y))
                    Next
                Next
            End Using

            ' Days past the 30th count as the 30th.
            p("MyTime") = #1/31/2026#
            p.Run("Hokkyoku")
            Assert.Equal(330.0, p("hoku")(0, 0))
        End Using
    End Sub

    <Fact>
    Public Sub SundialDrawsTheRedHandOnlyFromSixToEighteen()
        Using p As New Poco
            p("MyTime") = #12/15/2026 9:30:00 AM#
            p.Run("Hidokei")
            Assert.Equal("09:30", p("TextBox1").Text)
            ' 9:30 lies between the 9 and 10 o'clock ticks, at 337 degrees: the hand runs from
            ' (116, 200) up to about (50, 44), through about (83, 122).
            Using bmp = p.Paint()
                ' A 5 by 5 square around the midpoint (83, 122) allows for rounding where the line
                ' is drawn.
                Assert.Contains(True, From x In Enumerable.Range(81, 5), y In Enumerable.Range(120, 5) Select IsRed(bmp.GetPixel(x, y)))
            End Using

            ' 20:00 lies outside 6 to 18, so no pixel anywhere may be red.
            p("MyTime") = #12/15/2026 8:00:00 PM#
            p.Run("Hidokei")
            Using bmp = p.Paint()
                Assert.DoesNotContain(True, From x In Enumerable.Range(0, 232), y In Enumerable.Range(0, 238) Select IsRed(bmp.GetPixel(x, y)))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub HeightIsComputedFromTheFiveBoxes()
        Using p As New Poco
            p("TextBoxSokkou1").Text = "10"
            p("TextBoxSokkou2").Text = "45"
            p("TextBoxSokkou3").Text = "1"
            p("TextBoxSokkou4").Text = "1"
            p("TextBoxSokkou5").Text = "1.5"
            ' The MISok menu computes from the five boxes and shows the height page: 10, 45, 1, 1
            ' and 1.5 give 11.5.
            p("MISok").PerformClick()
            Assert.Equal("11.5", p("TextBox1").Text)
            Assert.True(p("TextBoxSokkou1").Visible)

            ' A non-number gives a message through the button and leaves the result.
            p("TextBoxSokkou2").Text = "abc"
            ' On the height page ButtonByo recomputes; the failed parse leaves the earlier result
            ' in TextBox1.
            Assert.NotNull(p.Answer(DialogResult.OK, Sub() p("ButtonByo").PerformClick()))
            Assert.Equal("11.5", p("TextBox1").Text)
            ' So does the menu, with an empty box: the program goes on.
            p("TextBoxSokkou2").Text = ""
            Assert.NotNull(p.Answer(DialogResult.OK, Sub() p("MISok").PerformClick()))
            Assert.Equal("11.5", p("TextBox1").Text)
        End Using
    End Sub

    <Fact>
    Public Sub DisasterPageCyclesTheEnlargedBox()
        Using p As New Poco
            ' Each MIBou click moves one step: the small disaster page (SunHoFg 5), TextBoxBou1
            ' enlarged, TextBoxBou3 enlarged, TextBoxBou2 enlarged (53), then back to 5.
            p("MIBou").PerformClick()
            Assert.Equal(5, p("SunHoFg"))
            Assert.True(p("TextBoxBou1").Visible)
            Assert.True(p("CheckBoxBou1").Visible)
            Assert.Equal(New Size(96, 110), p("TextBoxBou1").Size)
            p("MIBou").PerformClick()
            Assert.Equal(New Size(236, 264), p("TextBoxBou1").Size)
            p("MIBou").PerformClick()
            Assert.False(p("TextBoxBou1").Visible)
            Assert.Equal(New Size(236, 264), p("TextBoxBou3").Size)
            p("MIBou").PerformClick()
            Assert.Equal(New Size(236, 264), p("TextBoxBou2").Size)
            Assert.Equal(53, p("SunHoFg"))
            p("MIBou").PerformClick()
            Assert.Equal(5, p("SunHoFg"))
            Assert.True(p("TextBoxBou1").Visible)
            ' Going back restores TextBoxBou2 to its small place and size.
            Assert.Equal(New Point(2, 206), p("TextBoxBou2").Location)
            Assert.Equal(New Size(236, 60), p("TextBoxBou2").Size)
        End Using
    End Sub

    <Fact>
    Public Sub ListEnlargesOnTheDisasterAndHelpPagesOnly()
        Using p As New Poco
            p("MIBou").PerformClick()
            ' On the disaster page MIList sets SunHoFg to 51 and enlarges TextBoxBou1.
            p("MIList").PerformClick()
            Assert.Equal(51, p("SunHoFg"))
            Assert.Equal(New Size(236, 264), p("TextBoxBou1").Size)

            p("MITaiTui").PerformClick()
            ' On a help page MIList toggles between 110 with TextBox2 at 232 by 260 and 11 with
            ' TextBox2 at 232 by 136.
            p("MIList").PerformClick()
            Assert.Equal(110, p("SunHoFg"))
            Assert.Equal(New Size(232, 260), p("TextBox2").Size)
            p("MIList").PerformClick()
            Assert.Equal(11, p("SunHoFg"))
            Assert.Equal(New Size(232, 136), p("TextBox2").Size)

            p("MISet").PerformClick()
            ' On the settings page MIList enlarges nothing and only shows a message captioned リスト.
            Assert.Equal("リスト", p.Answer(DialogResult.OK, Sub() p("MIList").PerformClick()))
        End Using
    End Sub

    <Fact>
    Public Sub SettingsPageSetsStartPageAndFontSize()
        Using p As New Poco
            p("MISet").PerformClick()
            Assert.True(p("PanelSyoki1").Visible)
            Assert.False(p("PictureBox1").Visible)
            ' RadioButtonSyoki4 stores code 3, one less than its number, as RadioButtonSyoki3
            ' stored 2.
            p.Run("RadioButtonSyoki_GotFocus", p("RadioButtonSyoki4"), EventArgs.Empty)
            Assert.Equal(3, p("SyoSet")(0))
            ' Font code 10 resizes TextBoxBou1 but leaves CheckBoxBou1 at 9.
            p("RadioButtonSyoki43").PerformClick()
            Assert.Equal(10, p("SyoSet")(4))
            Assert.Equal(10.0F, p("TextBoxBou1").Font.Size)
            Assert.Equal(9.0F, p("CheckBoxBou1").Font.Size)
        End Using
    End Sub

    <Fact>
    Public Sub HelpPagesShowTheirTextAndPicture()
        Using p As New Poco
            For Each item In {"MITaiTui", "MIHokTui", "MIHidTui", "MISokTui"}
                p(item).PerformClick()
                ' Each help text begins with its own menu item's text, and its picture is shown
                ' and painted.
                Assert.StartsWith(p(item).Text, p("TextBox2").Text)
                Assert.True(p("TextBox2").Visible)
                Assert.True(p("PictureBox1").Visible)
                p.Paint().Dispose()
            Next
        End Using
    End Sub

    <Fact>
    Public Sub FullPageHelpTextsFillTheWindow()
        Using p As New Poco
            p("MISou").PerformClick()
            Assert.StartsWith("操作方法と注意事項", p("TextBox2").Text)
            ' These texts use the full 232 by 260 box and hide the picture.
            Assert.Equal(New Size(232, 260), p("TextBox2").Size)
            Assert.False(p("PictureBox1").Visible)
            p("MITyo").PerformClick()
            Assert.StartsWith("著作権と免責事項", p("TextBox2").Text)
        End Using
    End Sub
End Class
