' Loads, applies and saves this form's settings. On load it builds three file paths beside the
' executable, positions and resets controls, then reads an XML file whose first three child
' elements hold comma-separated text for the general options, the check-box states plus a note,
' and five measurement fields. The SyoSet array is the shared state: the reader and the
' radio-button handler fill it, and PoCoHozon writes it back in the same order and format the
' reader parses. Separate helpers append a history line to a CSV file and load or save the note as
' a plain text file.
Imports System.IO
Imports System.Xml
Imports System.Reflection

Partial Public Class FormCon
    Inherits System.Windows.Forms.Form

    '------------------------------------------------------------------------------------------
    '初期設定
    Private Sub PoCoSyokiSet()

        Call BouHyouji(False)
        '防災
        LabelBou1.Location = New Point(2, 2)
        ' These run-time assignments override the positions set in the designer, so any layout
        ' change must be made here.
        LabelBou2.Location = New Point(58, 14)
        TextBoxBou1.Location = New Point(2, 28)
        TextBoxBou3.Location = New Point(2, 140)
        TextBoxBou2.Location = New Point(2, 206)
        PanelBou1.Location = New Point(100, 2)
        PanelBou2.Location = New Point(100, 38)
        PanelBou3.Location = New Point(100, 90)
        PanelBou4.Location = New Point(100, 112)
        PanelBou5.Location = New Point(100, 148)
        PanelBou6.Location = New Point(100, 170)

        Call Set1Hyouji(False)
        '初期設定
        LabelSyoki1.Location = New Point(2, 2)
        LabelSyoki2.Location = New Point(62, 2)
        LabelSyoki3.Location = New Point(4, 26)
        LabelSyoki4.Location = New Point(6, 66)
        LabelSyoki5.Location = New Point(90, 66)
        LabelSyoki6.Location = New Point(174, 66)
        LabelSyoki7.Location = New Point(4, 226)
        PanelSyoki1.Location = New Point(4, 42)
        PanelSyoki2.Location = New Point(4, 82)
        PanelSyoki3.Location = New Point(4, 104)
        PanelSyoki4.Location = New Point(4, 164)
        PanelSyoki5.Location = New Point(4, 242)

        ' Rows 1 to 12 of hoku each get a pair of values in columns 1 and 2; row 0 and column 0
        ' are not set here.
        hoku(1, 1) = 25 : hoku(1, 2) = 61  ' 25度61分
        hoku(2, 1) = 25 : hoku(2, 2) = 71  ' 25度71分
        hoku(3, 1) = 13 : hoku(3, 2) = 74  ' 13度74分
        hoku(4, 1) = 7 : hoku(4, 2) = 66  ' 7度66分
        hoku(5, 1) = 357 : hoku(5, 2) = 68  ' 357度68分
        hoku(6, 1) = 348 : hoku(6, 2) = 70  ' 348度70分
        hoku(7, 1) = 342 : hoku(7, 2) = 79  ' 342度79分
        hoku(8, 1) = 158 : hoku(8, 2) = 53  ' 158度53分
        hoku(9, 1) = 166 : hoku(9, 2) = 60  ' 166度60分
        hoku(10, 1) = 173 : hoku(10, 2) = 60  ' 173度60分
        hoku(11, 1) = 178 : hoku(11, 2) = 68  ' 178度68分
        hoku(12, 1) = 186 : hoku(12, 2) = 64  ' 186度64分

        ' The designer-time text of the five measurement boxes and TextBox2 is kept in PoCoText(0)
        ' to PoCoText(5) before the boxes are cleared.
        PoCoText(0) = TextBoxSokkou1.Text
        PoCoText(1) = TextBoxSokkou2.Text
        PoCoText(2) = TextBoxSokkou3.Text
        PoCoText(3) = TextBoxSokkou4.Text
        PoCoText(4) = TextBoxSokkou5.Text
        PoCoText(5) = TextBox2.Text
        ' The boxes are cleared so that, if loading is declined, they stay empty rather than
        ' showing designer text.
        TextBoxSokkou1.Text = ""
        TextBoxSokkou2.Text = ""
        TextBoxSokkou3.Text = ""
        TextBoxSokkou4.Text = ""
        TextBoxSokkou5.Text = ""
        TextBox2.Text = ""
    End Sub

    '------------------------------------------------------------------------------------------
    '読込み
    Private Sub FormPoCo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '初期設定読込み
        Dim ExeFilePath As String = System.IO.Path.GetDirectoryName( _
          System.Reflection.Assembly.GetExecutingAssembly().GetModules()(0).FullyQualifiedName)
        ' FullFileName(0) is the XML settings file, (1) the measurement history CSV and (2) the
        ' note text file, all in the executable's folder.
        FullFileName(0) = Path.Combine(ExeFilePath, "PoCo4.xml")
        'フルパスを作成(測高)
        FullFileName(1) = Path.Combine(ExeFilePath, "PoCo4Sok.csv")
        'フルパスを作成(防災)
        FullFileName(2) = Path.Combine(ExeFilePath, "PoCo4Bou.txt")

        Me.ClientSize = New Size(248, 272)

        '初期設定→変数
        Call PoCoSyokiSet()
        ' PoCoSyokiSet must run first, because it clears the text boxes that PoCoYomikomi then
        ' fills from the file.
        Call PoCoYomikomi()
    End Sub

    Private Sub PoCoYomikomi()
        Dim Xmlbuf As String '(0=初期設定,1=防災,2=測高)
        Dim xmlSet As XmlDocument = New XmlDocument
        ' Only LBuf(0) to LBuf(2) are filled: settings, check boxes with note, and measurement
        ' fields.
        Dim LBuf As String() = New String(7) {}
        Dim Buf() As String

        Try
            xmlSet.Load(FullFileName(0))
            ' The three sections are taken by position under the root, not by element name, so
            ' their order in the file matters.
            LBuf(0) = xmlSet.DocumentElement.FirstChild.InnerText
            LBuf(1) = xmlSet.DocumentElement.FirstChild.NextSibling.InnerText
            LBuf(2) = xmlSet.DocumentElement.FirstChild.NextSibling.NextSibling.InnerText
        Catch ex As Exception
            Dim nMsg As MsgBoxResult = MsgBox("ポコンパスの読込(PoCo4.xml)に失敗しました" + vbCrLf + _
                "サンプルデータを読込みますか？", MsgBoxStyle.YesNo, "ポコンパス")
            ' Yes loads a built-in sample with the same three-section layout; No leaves the form
            ' as PoCoSyokiSet reset it.
            If nMsg = MsgBoxResult.Yes Then
                ' 「OK」がクリックされた時の処理
                Xmlbuf = "<?xml version='1.0' encoding='Shift_JIS'?>" + _
                    "<ポコンパス>" + _
                    "<設定>0,0,0,0,9</設定>" + _
                    "<防災>False,False,False,False,False,False,False,False,False,False,False,</防災>" + _
                    "<測高>1,45,0.4,5,1.6</測高>" + _
                    "</ポコンパス>"
                xmlSet.LoadXml(Xmlbuf)
                LBuf(0) = xmlSet.DocumentElement.FirstChild.InnerText
                LBuf(1) = xmlSet.DocumentElement.FirstChild.NextSibling.InnerText
                LBuf(2) = xmlSet.DocumentElement.FirstChild.NextSibling.NextSibling.InnerText
            Else
                ' Returning here skips FontSet and all control setup, so SyoSet and the fonts keep
                ' whatever values they had.
                Exit Sub
            End If
        End Try

        ' The first section needs at least five comma-separated values; fewer raise an index
        ' error, because this code is outside the Try.
        Buf = Split(LBuf(0), ",")
        SyoSet(0) = Buf(0)
        SyoSet(1) = Buf(1)
        SyoSet(2) = Buf(2)
        SyoSet(3) = Buf(3)
        SyoSet(4) = Buf(4)
        ' The sample "0,0,0,0,9" selects RadioButtonSyoki1, 11, 21, 31 and 42 through the Case
        ' Else and Case 9 paths below.
        Select Case SyoSet(0)
            Case 1
                RadioButtonSyoki2.Checked = True
            Case 2
                RadioButtonSyoki3.Checked = True
            Case 3
                RadioButtonSyoki4.Checked = True
            Case 4
                RadioButtonSyoki5.Checked = True
            Case Else
                RadioButtonSyoki1.Checked = True
        End Select

        Select Case SyoSet(1)
            Case 3
                RadioButtonSyoki12.Checked = True
            Case 6
                RadioButtonSyoki13.Checked = True
            Case Else
                RadioButtonSyoki11.Checked = True
        End Select

        Select Case SyoSet(2)
            Case 1
                RadioButtonSyoki22.Checked = True
            Case 2
                RadioButtonSyoki23.Checked = True
            Case 4
                RadioButtonSyoki24.Checked = True
            Case 5
                RadioButtonSyoki25.Checked = True
            Case 7
                RadioButtonSyoki26.Checked = True
            Case 8
                RadioButtonSyoki27.Checked = True
            Case Else
                RadioButtonSyoki21.Checked = True
        End Select

        Select Case SyoSet(3)
            Case 1
                RadioButtonSyoki32.Checked = True
            Case 2
                RadioButtonSyoki33.Checked = True
            Case 3
                RadioButtonSyoki34.Checked = True
            Case 4
                RadioButtonSyoki35.Checked = True
            Case 5
                RadioButtonSyoki36.Checked = True
            Case 6
                RadioButtonSyoki37.Checked = True
            Case 7
                RadioButtonSyoki38.Checked = True
            Case 8
                RadioButtonSyoki39.Checked = True
            Case Else
                RadioButtonSyoki31.Checked = True
        End Select

        Select Case SyoSet(4)
            Case 8
                RadioButtonSyoki41.Checked = True
            Case 10
                RadioButtonSyoki43.Checked = True
            Case 11
                RadioButtonSyoki44.Checked = True
            Case Else
                ' Any size other than 8, 10 or 11 is forced to 9 before FontSet uses it, so an
                ' unexpected value cannot reach the font constructor.
                SyoSet(4) = 9
                RadioButtonSyoki42.Checked = True
        End Select

        ' Fonts are applied only after SyoSet(4) has been normalized.
        Call FontSet()

        '防災（設定）
        Buf = Split(LBuf(1), ",", 12)
        ' The limit of 12 keeps any commas in the note inside Buf(11), and that field's tabs are
        ' turned back into line breaks. Each flag is converted from text, so fields must read True
        ' or False. The sample's eleven "False," pieces leave Buf(11) empty.
        CheckBoxBou1.Checked = Buf(0)
        CheckBoxBou2.Checked = Buf(1)
        CheckBoxBou3.Checked = Buf(2)
        CheckBoxBou4.Checked = Buf(3)
        CheckBoxBou5.Checked = Buf(4)
        CheckBoxBou6.Checked = Buf(5)
        CheckBoxBou7.Checked = Buf(6)
        CheckBoxBou8.Checked = Buf(7)
        CheckBoxBou9.Checked = Buf(8)
        CheckBoxBou10.Checked = Buf(9)
        CheckBoxBou11.Checked = Buf(10)
        '事前入力文字列読み込み(防災情報)
        TextBoxBou1.Text = Replace(Buf(11), vbTab, vbCrLf)

        '測高
        Buf = Split(LBuf(2), ",")
        ' Five values are expected in this section; the sample gives 1, 45, 0.4, 5 and 1.6.
        TextBoxSokkou1.Text = Buf(0)
        TextBoxSokkou2.Text = Buf(1)
        TextBoxSokkou3.Text = Buf(2)
        TextBoxSokkou4.Text = Buf(3)
        TextBoxSokkou5.Text = Buf(4)
        TextBox2.Visible = False

        ' SunHoFg is one more than the display mode, so mode 0 gives 1 and mode 4 gives 5.
        SunHoFg = SyoSet(0) + 1

        Call Byouga(False)
        ' LoXY starts at (0, 0) after every load.
        LoXY(0) = 0 : LoXY(1) = 0

        Exit Sub
    End Sub

    '初期設定保存
    Private Sub PoCoHozon()
        Dim xmlSet As XmlDocument = New XmlDocument

        Try
            ' The existing file is loaded and edited in place, so if it is missing the exception
            ' message is shown and nothing is written.
            xmlSet.Load(FullFileName(0))

            Dim xmlChild As XmlNode = xmlSet.DocumentElement.FirstChild
            ' Values are joined in the same index order that PoCoYomikomi splits them back into
            ' SyoSet.
            xmlChild.InnerText = SyoSet(0) & _
                                  "," & SyoSet(1) & _
                                  "," & SyoSet(2) & _
                                  "," & SyoSet(3) & _
                                  "," & SyoSet(4)

            xmlChild = xmlSet.DocumentElement.FirstChild.NextSibling     '防災
            ' Each Checked value turns into True or False, and line breaks in the note become tabs
            ' so it stays inside the twelfth field.
            xmlChild.InnerText = CheckBoxBou1.Checked & _
                                  "," & CheckBoxBou2.Checked & _
                                  "," & CheckBoxBou3.Checked & _
                                  "," & CheckBoxBou4.Checked & _
                                  "," & CheckBoxBou5.Checked & _
                                  "," & CheckBoxBou6.Checked & _
                                  "," & CheckBoxBou7.Checked & _
                                  "," & CheckBoxBou8.Checked & _
                                  "," & CheckBoxBou9.Checked & _
                                  "," & CheckBoxBou10.Checked & _
                                  "," & CheckBoxBou11.Checked & _
                                  "," & Replace(TextBoxBou1.Text, vbCrLf, vbTab)
            xmlChild = xmlSet.DocumentElement.FirstChild.NextSibling.NextSibling     '測高
            xmlChild.InnerText = TextBoxSokkou1.Text & _
                                  "," & TextBoxSokkou2.Text & _
                                  "," & TextBoxSokkou3.Text & _
                                  "," & TextBoxSokkou4.Text & _
                                  "," & TextBoxSokkou5.Text
            ' The save rewrites the whole file, keeping any other content of the three sections'
            ' parent.
            xmlSet.Save(FullFileName(0))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '測高履歴保存
    Private Sub PoCoSokTuiHozon()
        Try
            ' AppendText creates the history file if it does not exist, so each call adds one
            ' line.
            Dim sw As StreamWriter = File.AppendText(FullFileName(1))
            ' Each line is TextBox1's text followed by the five measurement fields, six
            ' comma-separated values in all.
            sw.WriteLine(TextBox1.Text & "," & _
                         TextBoxSokkou1.Text & "," & _
                         TextBoxSokkou2.Text & "," & _
                         TextBoxSokkou3.Text & "," & _
                         TextBoxSokkou4.Text & "," & _
                         TextBoxSokkou5.Text)
            sw.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Exit Sub
    End Sub

    '防災情報読込み
    Private Sub PoCoBouYomikomi()
        Try
            Dim InputLine As String
            ' The box is cleared only after the file opens, so a missing file leaves its current
            ' note in place.
            Dim sr As StreamReader = New StreamReader(FullFileName(2))
            InputLine = ""
            TextBoxBou1.Text = ""
            ' Each line read is added with a line break; the Nothing at the end adds none.
            Do
                InputLine = sr.ReadLine
                If Not InputLine Is Nothing Then TextBoxBou1.Text = TextBoxBou1.Text & InputLine & vbCrLf
            Loop While Not InputLine Is Nothing
            sr.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The note box is written to the separate text file, apart from the copy kept in the XML
    ''' settings.
    ''' </summary>
    Private Sub PoCoBouHozon()
        Try
            ' This overwrites the whole notes file with the text as it is, so loading and saving
            ' again adds no lines.
            Dim sw As StreamWriter = New StreamWriter(FullFileName(2))
            ' Write adds no line break of its own, so the file ends exactly as the text does.
            sw.Write(TextBoxBou1.Text)
            sw.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    '--------------------------------------------------------------------------------------
    'フォントサイズ設定ー防災・測高
    Private Sub FontSet()
        '防災
        TextBox2.Font = New System.Drawing.Font("MS UI Gothic", SyoSet(4), FontStyle.Regular)
        ' Text boxes use SyoSet(4) points and the check boxes below use one point less; with 9
        ' they get 9 pt and 8 pt.
        TextBoxBou1.Font = New System.Drawing.Font("MS UI Gothic", SyoSet(4), FontStyle.Regular)
        TextBoxBou3.Font = New System.Drawing.Font("MS UI Gothic", SyoSet(4), FontStyle.Regular)
        TextBoxBou2.Font = New System.Drawing.Font("MS UI Gothic", SyoSet(4), FontStyle.Regular)
        '防災(項目)
        CheckBoxBou1.Font = New System.Drawing.Font("MS UI Gothic", SyoSet(4) - 1, FontStyle.Regular)
        CheckBoxBou2.Font = New System.Drawing.Font("MS UI Gothic", SyoSet(4) - 1, FontStyle.Regular)
        CheckBoxBou3.Font = New System.Drawing.Font("MS UI Gothic", SyoSet(4) - 1, FontStyle.Regular)
        CheckBoxBou4.Font = New System.Drawing.Font("MS UI Gothic", SyoSet(4) - 1, FontStyle.Regular)
        CheckBoxBou5.Font = New System.Drawing.Font("MS UI Gothic", SyoSet(4) - 1, FontStyle.Regular)
        CheckBoxBou6.Font = New System.Drawing.Font("MS UI Gothic", SyoSet(4) - 1, FontStyle.Regular)
        CheckBoxBou7.Font = New System.Drawing.Font("MS UI Gothic", SyoSet(4) - 1, FontStyle.Regular)
        CheckBoxBou8.Font = New System.Drawing.Font("MS UI Gothic", SyoSet(4) - 1, FontStyle.Regular)
        CheckBoxBou9.Font = New System.Drawing.Font("MS UI Gothic", SyoSet(4) - 1, FontStyle.Regular)
        CheckBoxBou10.Font = New System.Drawing.Font("MS UI Gothic", SyoSet(4) - 1, FontStyle.Regular)
        CheckBoxBou11.Font = New System.Drawing.Font("MS UI Gothic", SyoSet(4) - 1, FontStyle.Regular)
    End Sub


    '------------------------------------------------------------------------------------------
    '初期設定
    '   0:表示モード 1:TAB設定 2:入力モード 3:後戻し設定 4:字の大きさ（表示）
    Private Sub RadioButtonSyoki_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonSyoki1.GotFocus, _
              RadioButtonSyoki2.GotFocus, RadioButtonSyoki3.GotFocus, RadioButtonSyoki4.GotFocus, RadioButtonSyoki5.GotFocus, _
              RadioButtonSyoki11.GotFocus, RadioButtonSyoki12.GotFocus, RadioButtonSyoki13.GotFocus, _
              RadioButtonSyoki21.GotFocus, RadioButtonSyoki22.GotFocus, RadioButtonSyoki23.GotFocus, RadioButtonSyoki24.GotFocus, RadioButtonSyoki25.GotFocus, RadioButtonSyoki26.GotFocus, RadioButtonSyoki27.GotFocus, _
              RadioButtonSyoki31.GotFocus, RadioButtonSyoki32.GotFocus, RadioButtonSyoki33.GotFocus, RadioButtonSyoki34.GotFocus, RadioButtonSyoki35.GotFocus, RadioButtonSyoki36.GotFocus, RadioButtonSyoki37.GotFocus, RadioButtonSyoki38.GotFocus, RadioButtonSyoki39.GotFocus, _
              RadioButtonSyoki41.Click, RadioButtonSyoki42.Click, RadioButtonSyoki43.Click, RadioButtonSyoki44.Click

        ' Settings are chosen by the button's caption, so changing a caption without changing this
        ' Select breaks the mapping.
        Dim Buf As String = CType(sender, RadioButton).Text
        ' The numbers match the cases in PoCoYomikomi: choosing "かな記号" stores 3 in SyoSet(1), and
        ' the next load checks RadioButtonSyoki12. Here input mode never gets 3 or 6. Values are
        ' only stored in memory until PoCoHozon writes them.
        Select Case Buf
            Case "太陽"
                SyoSet(0) = 0
            Case "北極"
                SyoSet(0) = 1
            Case "日時"
                SyoSet(0) = 2
            Case "測高"
                SyoSet(0) = 3
            Case "防災"
                SyoSet(0) = 4
            Case "数なし"
                SyoSet(1) = 0
            Case "かな記号"
                SyoSet(1) = 3
            Case "ローマ字記号"
                SyoSet(1) = 6
            Case "漢なし"
                SyoSet(2) = 0
            Case "かな変換"
                SyoSet(2) = 1
            Case "かな無変換"
                SyoSet(2) = 2
            Case "ローマ字変換"
                SyoSet(2) = 4
            Case "ローマ字無変換"
                SyoSet(2) = 5
            Case "手書き検索"
                SyoSet(2) = 7
            Case "手書き入力"
                SyoSet(2) = 8
            Case "終なし"
                SyoSet(3) = 0
            Case "かな変"
                SyoSet(3) = 1
            Case "かな無変"
                SyoSet(3) = 2
            Case "かな記"
                SyoSet(3) = 3
            Case "ローマ変"
                SyoSet(3) = 4
            Case "ローマ無変"
                SyoSet(3) = 5
            Case "ローマ記"
                SyoSet(3) = 6
            Case "手書検索"
                SyoSet(3) = 7
            Case "手書入力"
                SyoSet(3) = 8
            Case "8pt"
                SyoSet(4) = 8
                ' Only the size buttons take effect at once; they fire on Click, while the other
                ' groups fire on GotFocus.
                Call FontSet()
            Case "9pt"
                SyoSet(4) = 9
                Call FontSet()
            Case "10pt"
                SyoSet(4) = 10
                Call FontSet()
            Case "11pt"
                SyoSet(4) = 11
                Call FontSet()
        End Select
    End Sub

End Class
