' Jobs 1 to 6: the settings file, the height log and the disaster notes.
Public Class FileJobTests

    ''' <summary>
    ''' Builds a settings file whose root ポコンパス holds three comma-separated texts (設定, 防災 and 測高),
    ''' so a test can write codes that the form itself would never save.
    ''' </summary>
    Private Shared Sub WriteSettings(path As String, settings As String, notes As String, heights As String)
        File.WriteAllText(path, "<ポコンパス><設定>" & settings & "</設定><防災>" & notes &
                          "</防災><測高>" & heights & "</測高></ポコンパス>")
    End Sub

    <Fact>
    Public Sub StartReadsTheShippedSettingsAndOpensTheStartPage()
        ' Poco's constructor shows the form, and its Load reads the PoCo4.xml beside the exe, so
        ' these checks fix what that shipped file yields before any path is changed.
        Using p As New Poco
            Assert.True(p("RadioButtonSyoki1").Checked)
            Assert.True(p("RadioButtonSyoki42").Checked)
            Assert.False(p("CheckBoxBou1").Checked)
            Assert.Equal("45", p("TextBoxSokkou2").Text)
            Assert.Equal("0.4", p("TextBoxSokkou3").Text)
            Assert.Equal(1, p("SunHoFg"))
            Assert.True(p("PictureBox1").Visible)
            ' The help texts were moved out of the height boxes before they were filled.
            Assert.StartsWith("太陽コンパスについて", p("PoCoText")(0))
        End Using
    End Sub

    <Fact>
    Public Sub ReloadFillsRadiosCheckboxesNotesAndHeights()
        Using p As New Poco
            ' FileIn(0) points FullFileName(0) at the temp file. The 防災 text is eleven booleans
            ' for CheckBoxBou1 to 11, then the notes with a tab for each line break; the comma
            ' inside 笛,ロープ survives, so everything after the eleventh comma is note text.
            WriteSettings(p.FileIn(0, "PoCo4.xml"), "4,6,8,8,11",
                          "True,False,False,False,False,False,False,False,False,False,True,水" & vbTab & "笛,ロープ", "10,45,1,1,1.5")
            p.Run("PoCoYomikomi")
            ' In this data, code 4 checks the fifth button of the first group, and font code 11
            ' checks RadioButtonSyoki44.
            For Each name In {"RadioButtonSyoki5", "RadioButtonSyoki13", "RadioButtonSyoki27", "RadioButtonSyoki39", "RadioButtonSyoki44"}
                Assert.True(p(name).Checked, name)
            Next
            Assert.True(p("CheckBoxBou1").Checked)
            Assert.False(p("CheckBoxBou2").Checked)
            Assert.True(p("CheckBoxBou11").Checked)
            Assert.Equal({"水", "笛,ロープ"}, p("TextBoxBou1").Lines)
            ' The five 測高 values go to TextBoxSokkou1 to 5 in order.
            Assert.Equal("10", p("TextBoxSokkou1").Text)
            Assert.Equal("1.5", p("TextBoxSokkou5").Text)
            ' Start page 4 is the disaster page.
            Assert.Equal(5, p("SunHoFg"))
            Assert.True(p("TextBoxBou1").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub UnknownSettingCodesFallBackToTheFirstButtonAndFontSizeNine()
        Using p As New Poco
            ' Codes 9, 1, 3 and 9 check no button of their own, and font code 12 is outside the
            ' codes that have buttons.
            WriteSettings(p.FileIn(0, "PoCo4.xml"), "9,1,3,9,12", "False,False,False,False,False,False,False,False,False,False,False,", "1,2,3,4,5")
            p.Run("PoCoYomikomi")
            For Each name In {"RadioButtonSyoki1", "RadioButtonSyoki11", "RadioButtonSyoki21", "RadioButtonSyoki31", "RadioButtonSyoki42"}
                Assert.True(p(name).Checked, name)
            Next
            ' SyoSet keeps the first four codes as read even though the fallback buttons are
            ' checked, but the font code 12 is replaced by 9.
            Assert.Equal({9, 1, 3, 9, 9}, p("SyoSet"))
            Assert.Equal(9.0F, p("TextBoxBou1").Font.Size)
        End Using
    End Sub

    <Fact>
    Public Sub MissingSettingsFileAsksForTheSampleData()
        Using p As New Poco
            p.FileIn(0, "none.xml")
            p("TextBoxSokkou1").Text = "7"
            ' The question is captioned ポコンパス; answering No leaves the boxes as they were.
            Assert.Equal("ポコンパス", p.Answer(DialogResult.No, Sub() p.Run("PoCoYomikomi")))
            Assert.Equal("7", p("TextBoxSokkou1").Text)
            ' Answering Yes loads the sample values, for example 1 in the first height box and 1.6
            ' in the fifth.
            Assert.Equal("ポコンパス", p.Answer(DialogResult.Yes, Sub() p.Run("PoCoYomikomi")))
            Assert.Equal("1", p("TextBoxSokkou1").Text)
            Assert.Equal("1.6", p("TextBoxSokkou5").Text)
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesSettingsCheckboxesNotesAndHeights()
        Using p As New Poco
            Dim file = p.FileIn(0, "PoCo4.xml")
            ' PoCoHozon rewrites an existing file; the next test shows it creates none, so the
            ' shipped file is copied in first.
            IO.File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PoCo4.xml"), file)
            ' The GotFocus handler is invoked with the button as sender and records that button's
            ' code in SyoSet(0).
            p.Run("RadioButtonSyoki_GotFocus", p("RadioButtonSyoki3"), EventArgs.Empty)
            p("CheckBoxBou2").Checked = True
            p("TextBoxBou1").Text = "水" & vbCrLf & "笛,ロープ"
            p("TextBoxSokkou1").Text = "3"
            p.Run("PoCoHozon")

            Dim xml As New XmlDocument
            xml.Load(file)
            Dim root = xml.DocumentElement
            ' The 2 comes from RadioButtonSyoki3; the other four values are what the shipped file
            ' gives.
            Assert.Equal("2,0,0,0,9", root("設定").InnerText)
            ' The CrLf in the notes is stored as a tab.
            Assert.Equal("False,True,False,False,False,False,False,False,False,False,False,水" & vbTab & "笛,ロープ", root("防災").InnerText)
            ' Only the first box changed to 3; 45, 0.4, 5 and 1.6 are the shipped values.
            Assert.Equal("3,45,0.4,5,1.6", root("測高").InnerText)

            ' Reading the saved file back gives the line breaks of the notes again.
            p("TextBoxBou1").Text = ""
            p.Run("PoCoYomikomi")
            Assert.Equal({"水", "笛,ロープ"}, p("TextBoxBou1").Lines)
        End Using
    End Sub

    <Fact>
    Public Sub SaveWithoutAFileOnlyShowsAMessage()
        Using p As New Poco
            Dim file = p.FileIn(0, "none.xml")
            Assert.NotNull(p.Answer(DialogResult.OK, Sub() p.Run("PoCoHozon")))
            Assert.False(IO.File.Exists(file))
        End Using
    End Sub

    <Fact>
    Public Sub HeightRecordAddsOneLinePerCall()
        Using p As New Poco
            ' FullFileName(1) is the height log; the file need not exist before the first call.
            Dim file = p.FileIn(1, "PoCo4Sok.csv")
            p("TextBox1").Text = "11.5"
            p.Run("PoCoSokTuiHozon")
            p.Run("PoCoSokTuiHozon")
            ' Each line is the TextBox1 result followed by the five height boxes, with their
            ' shipped values here.
            Assert.Equal({"11.5,1,45,0.4,5,1.6", "11.5,1,45,0.4,5,1.6"}, IO.File.ReadAllLines(file))
        End Using
    End Sub

    <Fact>
    Public Sub ReadingDisasterNotesFillsTheBox()
        Using p As New Poco
            ' FullFileName(2) is the plain-text notes file, one note per line.
            IO.File.WriteAllLines(p.FileIn(2, "PoCo4Bou.txt"), {"乾電池", "ラジオ"})
            p.Run("PoCoBouYomikomi")
            Dim lines As String() = p("TextBoxBou1").Lines
            ' Only the first two lines are compared, so any line that follows them in the box does
            ' not fail the test.
            Assert.Equal({"乾電池", "ラジオ"}, lines.Take(2))
        End Using
    End Sub

    <Fact>
    Public Sub SavingDisasterNotesWritesTheBox()
        Using p As New Poco
            Dim file = p.FileIn(2, "PoCo4Bou.txt")
            p("TextBoxBou1").Text = "水" & vbCrLf & "笛"
            p.Run("PoCoBouHozon")
            ' Each line of the box becomes one line of the file.
            Assert.Equal({"水", "笛"}, IO.File.ReadAllLines(file))
        End Using
    End Sub

    <Fact>
    Public Sub MissingNotesFileGivesAMessage()
        Using p As New Poco
            p.FileIn(2, "none.txt")
            p("TextBoxBou1").Text = "水"
            ' A missing notes file gives a message and leaves the box's text unchanged.
            Assert.NotNull(p.Answer(DialogResult.OK, Sub() p.Run("PoCoBouYomikomi")))
            Assert.Equal("水", p("TextBoxBou1").Text)
        End Using
    End Sub
End Class
