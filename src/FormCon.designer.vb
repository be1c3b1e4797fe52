Option Strict Off
Option Explicit On 
Partial Public Class FormCon
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "
    'メモ: 以下のプロシージャは Windows Form デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Private Sub InitializeComponent()
        Dim resources As New System.Resources.ResourceManager(GetType(FormCon))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MIFile = New System.Windows.Forms.MenuItem
        Me.MIPoCYom = New System.Windows.Forms.MenuItem
        Me.MIPoCHoz = New System.Windows.Forms.MenuItem
        Me.MIFileSep1 = New System.Windows.Forms.MenuItem
        Me.MISokHoz = New System.Windows.Forms.MenuItem
        Me.MIFileSep2 = New System.Windows.Forms.MenuItem
        Me.MIBouYom = New System.Windows.Forms.MenuItem
        Me.MIBouHoz = New System.Windows.Forms.MenuItem
        Me.MIEnd = New System.Windows.Forms.MenuItem
        Me.MIIdo = New System.Windows.Forms.MenuItem
        Me.MITai = New System.Windows.Forms.MenuItem
        Me.MIHok = New System.Windows.Forms.MenuItem
        Me.MIHid = New System.Windows.Forms.MenuItem
        Me.MIIdoSep1 = New System.Windows.Forms.MenuItem
        Me.MISok = New System.Windows.Forms.MenuItem
        Me.MIIdoSep2 = New System.Windows.Forms.MenuItem
        Me.MIBou = New System.Windows.Forms.MenuItem
        Me.MIList = New System.Windows.Forms.MenuItem
        Me.MISet = New System.Windows.Forms.MenuItem
        Me.MenuItemHel = New System.Windows.Forms.MenuItem
        Me.MITaiTui = New System.Windows.Forms.MenuItem
        Me.MIHokTui = New System.Windows.Forms.MenuItem
        Me.MIHidTui = New System.Windows.Forms.MenuItem
        Me.MISokTui = New System.Windows.Forms.MenuItem
        Me.MIHelSep1 = New System.Windows.Forms.MenuItem
        Me.MISou = New System.Windows.Forms.MenuItem
        Me.MIHelSep2 = New System.Windows.Forms.MenuItem
        Me.MITyo = New System.Windows.Forms.MenuItem
        Me.MIHelSep3 = New System.Windows.Forms.MenuItem
        Me.MIVer = New System.Windows.Forms.MenuItem
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ButtonByo = New System.Windows.Forms.Button
        Me.ImageList1 = New System.Windows.Forms.ImageList
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBoxBou3 = New System.Windows.Forms.TextBox
        Me.TextBoxBou2 = New System.Windows.Forms.TextBox
        Me.LabelBou2 = New System.Windows.Forms.Label
        Me.TextBoxBou1 = New System.Windows.Forms.TextBox
        Me.PanelBou6 = New System.Windows.Forms.Panel
        Me.CheckBoxBou11 = New System.Windows.Forms.CheckBox
        Me.CheckBoxBou10 = New System.Windows.Forms.CheckBox
        Me.PanelBou4 = New System.Windows.Forms.Panel
        Me.CheckBoxBou8 = New System.Windows.Forms.CheckBox
        Me.CheckBoxBou7 = New System.Windows.Forms.CheckBox
        Me.PanelBou5 = New System.Windows.Forms.Panel
        Me.CheckBoxBou9 = New System.Windows.Forms.CheckBox
        Me.PanelBou3 = New System.Windows.Forms.Panel
        Me.CheckBoxBou6 = New System.Windows.Forms.CheckBox
        Me.PanelBou2 = New System.Windows.Forms.Panel
        Me.CheckBoxBou5 = New System.Windows.Forms.CheckBox
        Me.CheckBoxBou4 = New System.Windows.Forms.CheckBox
        Me.CheckBoxBou3 = New System.Windows.Forms.CheckBox
        Me.PanelBou1 = New System.Windows.Forms.Panel
        Me.CheckBoxBou2 = New System.Windows.Forms.CheckBox
        Me.CheckBoxBou1 = New System.Windows.Forms.CheckBox
        Me.LabelBou1 = New System.Windows.Forms.Label
        Me.LabelSyoki7 = New System.Windows.Forms.Label
        Me.PanelSyoki5 = New System.Windows.Forms.Panel
        Me.RadioButtonSyoki44 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSyoki43 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSyoki42 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSyoki41 = New System.Windows.Forms.RadioButton
        Me.LabelSyoki6 = New System.Windows.Forms.Label
        Me.LabelSyoki5 = New System.Windows.Forms.Label
        Me.PanelSyoki4 = New System.Windows.Forms.Panel
        Me.RadioButtonSyoki34 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSyoki37 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSyoki39 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSyoki38 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSyoki36 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSyoki35 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSyoki31 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSyoki33 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSyoki32 = New System.Windows.Forms.RadioButton
        Me.PanelSyoki3 = New System.Windows.Forms.Panel
        Me.RadioButtonSyoki27 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSyoki26 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSyoki25 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSyoki24 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSyoki21 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSyoki23 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSyoki22 = New System.Windows.Forms.RadioButton
        Me.PanelSyoki2 = New System.Windows.Forms.Panel
        Me.RadioButtonSyoki11 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSyoki13 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSyoki12 = New System.Windows.Forms.RadioButton
        Me.LabelSyoki4 = New System.Windows.Forms.Label
        Me.LabelSyoki3 = New System.Windows.Forms.Label
        Me.PanelSyoki1 = New System.Windows.Forms.Panel
        Me.RadioButtonSyoki3 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSyoki4 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSyoki5 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSyoki2 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSyoki1 = New System.Windows.Forms.RadioButton
        Me.LabelSyoki2 = New System.Windows.Forms.Label
        Me.LabelSyoki1 = New System.Windows.Forms.Label
        Me.LabelSokkou1 = New System.Windows.Forms.Label
        Me.TextBoxSokkou1 = New System.Windows.Forms.TextBox
        Me.TextBoxSokkou2 = New System.Windows.Forms.TextBox
        Me.LabelSokkou3 = New System.Windows.Forms.Label
        Me.LabelSokkou2 = New System.Windows.Forms.Label
        Me.LabelSokkou4 = New System.Windows.Forms.Label
        Me.TextBoxSokkou3 = New System.Windows.Forms.TextBox
        Me.LabelSokkou5 = New System.Windows.Forms.Label
        Me.TextBoxSokkou4 = New System.Windows.Forms.TextBox
        Me.TextBoxSokkou5 = New System.Windows.Forms.TextBox
        Me.LabelSokkou6 = New System.Windows.Forms.Label
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.MIFile)
        Me.MainMenu1.MenuItems.Add(Me.MIIdo)
        Me.MainMenu1.MenuItems.Add(Me.MIList)
        Me.MainMenu1.MenuItems.Add(Me.MISet)
        Me.MainMenu1.MenuItems.Add(Me.MenuItemHel)
        '
        'MIFile
        '
        Me.MIFile.MenuItems.Add(Me.MIPoCYom)
        Me.MIFile.MenuItems.Add(Me.MIPoCHoz)
        Me.MIFile.MenuItems.Add(Me.MIFileSep1)
        Me.MIFile.MenuItems.Add(Me.MISokHoz)
        Me.MIFile.MenuItems.Add(Me.MIFileSep2)
        Me.MIFile.MenuItems.Add(Me.MIBouYom)
        Me.MIFile.MenuItems.Add(Me.MIBouHoz)
        Me.MIFile.MenuItems.Add(Me.MIEnd)
        Me.MIFile.Text = "ファイル"
        '
        'MIPoCYom
        '
        Me.MIPoCYom.Text = "ポコンパスの読込(PoCo4.xml)"
        '
        'MIPoCHoz
        '
        Me.MIPoCHoz.Text = "ポコンパスの保存(PoCo4.xml)"
        '
        'MIFileSep1
        '
        Me.MIFileSep1.Text = "-"
        '
        'MISokHoz
        '
        Me.MISokHoz.Text = "測高の追加保存(PoCo4Sok.csv)"
        '
        'MIFileSep2
        '
        Me.MIFileSep2.Text = "-"
        '
        'MIBouYom
        '
        Me.MIBouYom.Text = "防災メモの読込(PoCo4Bou.txt)"
        '
        'MIBouHoz
        '
        Me.MIBouHoz.Text = "防災メモの保存(PoCo4Bou.txt)"
        '
        'MIEnd
        '
        Me.MIEnd.Text = "終了"
        '
        'MIIdo
        '
        Me.MIIdo.MenuItems.Add(Me.MITai)
        Me.MIIdo.MenuItems.Add(Me.MIHok)
        Me.MIIdo.MenuItems.Add(Me.MIHid)
        Me.MIIdo.MenuItems.Add(Me.MIIdoSep1)
        Me.MIIdo.MenuItems.Add(Me.MISok)
        Me.MIIdo.MenuItems.Add(Me.MIIdoSep2)
        Me.MIIdo.MenuItems.Add(Me.MIBou)
        Me.MIIdo.Text = "移動"
        '
        'MITai
        '
        Me.MITai.Text = "太陽コンパス"
        '
        'MIHok
        '
        Me.MIHok.Text = "北極星"
        '
        'MIHid
        '
        Me.MIHid.Text = "日時計"
        '
        'MIIdoSep1
        '
        Me.MIIdoSep1.Text = "-"
        '
        'MISok
        '
        Me.MISok.Text = "測高"
        '
        'MIIdoSep2
        '
        Me.MIIdoSep2.Text = "-"
        '
        'MIBou
        '
        Me.MIBou.Text = "防災"
        '
        'MIList
        '
        Me.MIList.Text = "リスト"
        '
        'MISet
        '
        Me.MISet.Text = "設定"
        '
        'MenuItemHel
        '
        Me.MenuItemHel.MenuItems.Add(Me.MITaiTui)
        Me.MenuItemHel.MenuItems.Add(Me.MIHokTui)
        Me.MenuItemHel.MenuItems.Add(Me.MIHidTui)
        Me.MenuItemHel.MenuItems.Add(Me.MISokTui)
        Me.MenuItemHel.MenuItems.Add(Me.MIHelSep1)
        Me.MenuItemHel.MenuItems.Add(Me.MISou)
        Me.MenuItemHel.MenuItems.Add(Me.MIHelSep2)
        Me.MenuItemHel.MenuItems.Add(Me.MITyo)
        Me.MenuItemHel.MenuItems.Add(Me.MIHelSep3)
        Me.MenuItemHel.MenuItems.Add(Me.MIVer)
        Me.MenuItemHel.Text = "ヘルプ"
        '
        'MITaiTui
        '
        Me.MITaiTui.Text = "太陽コンパスについて"
        '
        'MIHokTui
        '
        Me.MIHokTui.Text = "北極星について"
        '
        'MIHidTui
        '
        Me.MIHidTui.Text = "日時計について"
        '
        'MISokTui
        '
        Me.MISokTui.Text = "測高について"
        '
        'MIHelSep1
        '
        Me.MIHelSep1.Text = "-"
        '
        'MISou
        '
        Me.MISou.Text = "操作方法と注意事項"
        '
        'MIHelSep2
        '
        Me.MIHelSep2.Text = "-"
        '
        'MITyo
        '
        Me.MITyo.Text = "著作権"
        '
        'MIHelSep3
        '
        Me.MIHelSep3.Text = "-"
        '
        'MIVer
        '
        Me.MIVer.Text = "バージョン情報"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(4, 30)
        Me.PictureBox1.Size = New System.Drawing.Size(232, 238)
        '
        'ButtonByo
        '
        Me.ButtonByo.Location = New System.Drawing.Point(192, 4)
        Me.ButtonByo.Size = New System.Drawing.Size(44, 24)
        Me.ButtonByo.Text = "描画"
        '
        'ImageList1
        '
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource1"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource2"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource3"), System.Drawing.Image))
        Me.ImageList1.ImageSize = New System.Drawing.Size(88, 91)
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox1.Location = New System.Drawing.Point(106, 4)
        Me.TextBox1.Size = New System.Drawing.Size(84, 23)
        Me.TextBox1.Text = "06/30 22:22:30"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(4, 6)
        Me.Label5.Size = New System.Drawing.Size(100, 18)
        Me.Label5.Text = "目標物の高さ"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(4, 128)
        Me.TextBox2.Multiline = True
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox2.Size = New System.Drawing.Size(232, 140)
        Me.TextBox2.Text = "著作権と免責事項" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "このソフトはフリーソフトです。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "①著作権は、作成者の青葉（あおば）にあります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "②配布は、できるだけ http://pocompass-author.example/ からのダウンロードでお願いします。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　雑誌・書籍などの場合は、事前に http://pocompass-author.example/ の お問い合わせ より、その旨メールをくださればコピーでの配布を許可します。（稀にお断りす" & _
            "る場合もあります）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "③免責事項は、このソフトを利用した結果における損害の如何なる責任も作成者は負いません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　また、バグ修正やバージョンアップ、サポート義務も負いません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TextBoxBou3
        '
        Me.TextBoxBou3.AcceptsReturn = True
        Me.TextBoxBou3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxBou3.Location = New System.Drawing.Point(248, 142)
        Me.TextBoxBou3.Multiline = True
        Me.TextBoxBou3.ReadOnly = True
        Me.TextBoxBou3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxBou3.Size = New System.Drawing.Size(96, 64)
        Me.TextBoxBou3.Text = "お薦めは日本気象協会の防災リンク" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "http://www.tenki.jp/lnk/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "主要な防災ページへリンクできます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "居住地域の防災HPを探してください" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "内閣府官房防災担当" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "http://www" & _
            ".bousai.go.jp/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "国土交通省　防災情報提供センター" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "http://www.bosaijoho.go.jp/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "河川情報　川の防災情報" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "http://www.river.go.jp/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "広域災害救急医療システム" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "http://www.wds.emis.or.jp/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "総務省消防庁" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "http://www.fdma.go.jp/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "日本気象協会" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "http://tenki.jp/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "地震・台風・津波・火山情報あり" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "防災システム研究所（過去の災害）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "http://www.bo-sai.co.jp/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "警察庁" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "http://www.npa.go.jp/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "防衛省・自衛隊" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "http:/" & _
            "/www.mod.go.jp/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "東南海地震など災害が予測されている地域にお住まいの方は、くれぐれも防災を怠らないようにしてください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TextBoxBou2
        '
        Me.TextBoxBou2.AcceptsReturn = True
        Me.TextBoxBou2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxBou2.Location = New System.Drawing.Point(248, 208)
        Me.TextBoxBou2.Multiline = True
        Me.TextBoxBou2.ReadOnly = True
        Me.TextBoxBou2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxBou2.Size = New System.Drawing.Size(236, 60)
        Me.TextBoxBou2.Text = "日常の備え" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "①家具やテレビなど転倒・落下防止処置" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "②家の中で安全な場所を確保（家屋が古く倒壊の危険がある場合は外の方が安全）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "③家族が離れ離れになった場合の対処方法を確認しておく" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "④停電→懐中電灯とラジオ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　断水→風呂に新しい水を張る" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　　　　汚水はトイレで使用" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "④常備薬や消火器を準備" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "⑤公共の避" & _
            "難場所の確認" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "⑥NTT災害用伝言ダイヤルは171"
        '
        'LabelBou2
        '
        Me.LabelBou2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular)
        Me.LabelBou2.Location = New System.Drawing.Point(304, 16)
        Me.LabelBou2.Size = New System.Drawing.Size(24, 12)
        Me.LabelBou2.Text = "メモ"
        '
        'TextBoxBou1
        '
        Me.TextBoxBou1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxBou1.Location = New System.Drawing.Point(248, 30)
        Me.TextBoxBou1.Multiline = True
        Me.TextBoxBou1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxBou1.Size = New System.Drawing.Size(96, 110)
        Me.TextBoxBou1.Text = ""
        '
        'PanelBou6
        '
        Me.PanelBou6.BackColor = System.Drawing.Color.LemonChiffon
        Me.PanelBou6.Controls.Add(Me.CheckBoxBou11)
        Me.PanelBou6.Controls.Add(Me.CheckBoxBou10)
        Me.PanelBou6.Location = New System.Drawing.Point(346, 172)
        Me.PanelBou6.Size = New System.Drawing.Size(138, 34)
        '
        'CheckBoxBou11
        '
        Me.CheckBoxBou11.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular)
        Me.CheckBoxBou11.Location = New System.Drawing.Point(2, 16)
        Me.CheckBoxBou11.Size = New System.Drawing.Size(134, 16)
        Me.CheckBoxBou11.Text = "緊急時の連絡先一覧表"
        '
        'CheckBoxBou10
        '
        Me.CheckBoxBou10.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular)
        Me.CheckBoxBou10.Location = New System.Drawing.Point(2, 2)
        Me.CheckBoxBou10.Size = New System.Drawing.Size(134, 16)
        Me.CheckBoxBou10.Text = "現金・保険証写・通帳類"
        '
        'PanelBou4
        '
        Me.PanelBou4.BackColor = System.Drawing.Color.LemonChiffon
        Me.PanelBou4.Controls.Add(Me.CheckBoxBou8)
        Me.PanelBou4.Controls.Add(Me.CheckBoxBou7)
        Me.PanelBou4.Location = New System.Drawing.Point(346, 114)
        Me.PanelBou4.Size = New System.Drawing.Size(138, 34)
        '
        'CheckBoxBou8
        '
        Me.CheckBoxBou8.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular)
        Me.CheckBoxBou8.Location = New System.Drawing.Point(2, 16)
        Me.CheckBoxBou8.Size = New System.Drawing.Size(134, 16)
        Me.CheckBoxBou8.Text = "笛・ロープ・マッチ（燃料）"
        '
        'CheckBoxBou7
        '
        Me.CheckBoxBou7.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular)
        Me.CheckBoxBou7.Location = New System.Drawing.Point(2, 2)
        Me.CheckBoxBou7.Size = New System.Drawing.Size(134, 16)
        Me.CheckBoxBou7.Text = "ちり紙・（バス）タオル"
        '
        'PanelBou5
        '
        Me.PanelBou5.BackColor = System.Drawing.Color.Bisque
        Me.PanelBou5.Controls.Add(Me.CheckBoxBou9)
        Me.PanelBou5.Location = New System.Drawing.Point(346, 150)
        Me.PanelBou5.Size = New System.Drawing.Size(138, 20)
        '
        'CheckBoxBou9
        '
        Me.CheckBoxBou9.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular)
        Me.CheckBoxBou9.Location = New System.Drawing.Point(2, 2)
        Me.CheckBoxBou9.Size = New System.Drawing.Size(134, 16)
        Me.CheckBoxBou9.Text = "応急医療品・常用薬"
        '
        'PanelBou3
        '
        Me.PanelBou3.BackColor = System.Drawing.Color.Bisque
        Me.PanelBou3.Controls.Add(Me.CheckBoxBou6)
        Me.PanelBou3.Location = New System.Drawing.Point(346, 92)
        Me.PanelBou3.Size = New System.Drawing.Size(138, 20)
        '
        'CheckBoxBou6
        '
        Me.CheckBoxBou6.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular)
        Me.CheckBoxBou6.Location = New System.Drawing.Point(2, 2)
        Me.CheckBoxBou6.Size = New System.Drawing.Size(134, 16)
        Me.CheckBoxBou6.Text = "懐中電灯・ラジオ・電池"
        '
        'PanelBou2
        '
        Me.PanelBou2.BackColor = System.Drawing.Color.LemonChiffon
        Me.PanelBou2.Controls.Add(Me.CheckBoxBou5)
        Me.PanelBou2.Controls.Add(Me.CheckBoxBou4)
        Me.PanelBou2.Controls.Add(Me.CheckBoxBou3)
        Me.PanelBou2.Location = New System.Drawing.Point(346, 40)
        Me.PanelBou2.Size = New System.Drawing.Size(138, 50)
        '
        'CheckBoxBou5
        '
        Me.CheckBoxBou5.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular)
        Me.CheckBoxBou5.Location = New System.Drawing.Point(2, 30)
        Me.CheckBoxBou5.Size = New System.Drawing.Size(134, 16)
        Me.CheckBoxBou5.Text = "缶詰・カップ麺"
        '
        'CheckBoxBou4
        '
        Me.CheckBoxBou4.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular)
        Me.CheckBoxBou4.Location = New System.Drawing.Point(2, 16)
        Me.CheckBoxBou4.Size = New System.Drawing.Size(134, 14)
        Me.CheckBoxBou4.Text = "ビスケット類・チョコ類"
        '
        'CheckBoxBou3
        '
        Me.CheckBoxBou3.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular)
        Me.CheckBoxBou3.Location = New System.Drawing.Point(2, 2)
        Me.CheckBoxBou3.Size = New System.Drawing.Size(134, 14)
        Me.CheckBoxBou3.Text = "水"
        '
        'PanelBou1
        '
        Me.PanelBou1.BackColor = System.Drawing.Color.Bisque
        Me.PanelBou1.Controls.Add(Me.CheckBoxBou2)
        Me.PanelBou1.Controls.Add(Me.CheckBoxBou1)
        Me.PanelBou1.Location = New System.Drawing.Point(346, 4)
        Me.PanelBou1.Size = New System.Drawing.Size(138, 34)
        '
        'CheckBoxBou2
        '
        Me.CheckBoxBou2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular)
        Me.CheckBoxBou2.Location = New System.Drawing.Point(2, 16)
        Me.CheckBoxBou2.Size = New System.Drawing.Size(134, 16)
        Me.CheckBoxBou2.Text = "軍手・靴下・カイロ・帽子"
        '
        'CheckBoxBou1
        '
        Me.CheckBoxBou1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular)
        Me.CheckBoxBou1.Location = New System.Drawing.Point(2, 2)
        Me.CheckBoxBou1.Size = New System.Drawing.Size(134, 16)
        Me.CheckBoxBou1.Text = "肌着・防寒着（雨カッパ）"
        '
        'LabelBou1
        '
        Me.LabelBou1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold)
        Me.LabelBou1.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.LabelBou1.Location = New System.Drawing.Point(248, 4)
        Me.LabelBou1.Size = New System.Drawing.Size(48, 24)
        Me.LabelBou1.Text = "防災"
        '
        'LabelSyoki7
        '
        Me.LabelSyoki7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelSyoki7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelSyoki7.Location = New System.Drawing.Point(496, 228)
        Me.LabelSyoki7.Size = New System.Drawing.Size(232, 14)
        Me.LabelSyoki7.Text = "説明項目フォント（防災チェックは1pt小）"
        '
        'PanelSyoki5
        '
        Me.PanelSyoki5.BackColor = System.Drawing.Color.Bisque
        Me.PanelSyoki5.Controls.Add(Me.RadioButtonSyoki44)
        Me.PanelSyoki5.Controls.Add(Me.RadioButtonSyoki43)
        Me.PanelSyoki5.Controls.Add(Me.RadioButtonSyoki42)
        Me.PanelSyoki5.Controls.Add(Me.RadioButtonSyoki41)
        Me.PanelSyoki5.Location = New System.Drawing.Point(496, 244)
        Me.PanelSyoki5.Size = New System.Drawing.Size(232, 20)
        '
        'RadioButtonSyoki44
        '
        Me.RadioButtonSyoki44.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonSyoki44.Location = New System.Drawing.Point(164, 2)
        Me.RadioButtonSyoki44.Size = New System.Drawing.Size(56, 16)
        Me.RadioButtonSyoki44.Text = "11pt"
        '
        'RadioButtonSyoki43
        '
        Me.RadioButtonSyoki43.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonSyoki43.Location = New System.Drawing.Point(104, 2)
        Me.RadioButtonSyoki43.Size = New System.Drawing.Size(50, 16)
        Me.RadioButtonSyoki43.Text = "10pt"
        '
        'RadioButtonSyoki42
        '
        Me.RadioButtonSyoki42.Location = New System.Drawing.Point(56, 2)
        Me.RadioButtonSyoki42.Size = New System.Drawing.Size(40, 16)
        Me.RadioButtonSyoki42.Text = "9pt"
        '
        'RadioButtonSyoki41
        '
        Me.RadioButtonSyoki41.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonSyoki41.Location = New System.Drawing.Point(4, 2)
        Me.RadioButtonSyoki41.Size = New System.Drawing.Size(44, 16)
        Me.RadioButtonSyoki41.Text = "8pt"
        '
        'LabelSyoki6
        '
        Me.LabelSyoki6.Enabled = False
        Me.LabelSyoki6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelSyoki6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelSyoki6.Location = New System.Drawing.Point(666, 68)
        Me.LabelSyoki6.Size = New System.Drawing.Size(62, 14)
        Me.LabelSyoki6.Text = "㊦終了時"
        '
        'LabelSyoki5
        '
        Me.LabelSyoki5.Enabled = False
        Me.LabelSyoki5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelSyoki5.ForeColor = System.Drawing.Color.DimGray
        Me.LabelSyoki5.Location = New System.Drawing.Point(582, 68)
        Me.LabelSyoki5.Size = New System.Drawing.Size(74, 14)
        Me.LabelSyoki5.Text = "㊥漢字入力"
        '
        'PanelSyoki4
        '
        Me.PanelSyoki4.BackColor = System.Drawing.Color.LemonChiffon
        Me.PanelSyoki4.Controls.Add(Me.RadioButtonSyoki34)
        Me.PanelSyoki4.Controls.Add(Me.RadioButtonSyoki37)
        Me.PanelSyoki4.Controls.Add(Me.RadioButtonSyoki39)
        Me.PanelSyoki4.Controls.Add(Me.RadioButtonSyoki38)
        Me.PanelSyoki4.Controls.Add(Me.RadioButtonSyoki36)
        Me.PanelSyoki4.Controls.Add(Me.RadioButtonSyoki35)
        Me.PanelSyoki4.Controls.Add(Me.RadioButtonSyoki31)
        Me.PanelSyoki4.Controls.Add(Me.RadioButtonSyoki33)
        Me.PanelSyoki4.Controls.Add(Me.RadioButtonSyoki32)
        Me.PanelSyoki4.Enabled = False
        Me.PanelSyoki4.Location = New System.Drawing.Point(496, 166)
        Me.PanelSyoki4.Size = New System.Drawing.Size(232, 58)
        '
        'RadioButtonSyoki34
        '
        Me.RadioButtonSyoki34.Location = New System.Drawing.Point(4, 20)
        Me.RadioButtonSyoki34.Size = New System.Drawing.Size(66, 16)
        Me.RadioButtonSyoki34.Text = "かな記"
        '
        'RadioButtonSyoki37
        '
        Me.RadioButtonSyoki37.Location = New System.Drawing.Point(4, 38)
        Me.RadioButtonSyoki37.Size = New System.Drawing.Size(66, 16)
        Me.RadioButtonSyoki37.Text = "ローマ記"
        '
        'RadioButtonSyoki39
        '
        Me.RadioButtonSyoki39.Location = New System.Drawing.Point(150, 38)
        Me.RadioButtonSyoki39.Size = New System.Drawing.Size(80, 16)
        Me.RadioButtonSyoki39.Text = "手書入力"
        '
        'RadioButtonSyoki38
        '
        Me.RadioButtonSyoki38.Location = New System.Drawing.Point(72, 38)
        Me.RadioButtonSyoki38.Size = New System.Drawing.Size(76, 16)
        Me.RadioButtonSyoki38.Text = "手書検索"
        '
        'RadioButtonSyoki36
        '
        Me.RadioButtonSyoki36.Location = New System.Drawing.Point(150, 20)
        Me.RadioButtonSyoki36.Size = New System.Drawing.Size(80, 16)
        Me.RadioButtonSyoki36.Text = "ローマ無変"
        '
        'RadioButtonSyoki35
        '
        Me.RadioButtonSyoki35.Location = New System.Drawing.Point(72, 20)
        Me.RadioButtonSyoki35.Size = New System.Drawing.Size(76, 16)
        Me.RadioButtonSyoki35.Text = "ローマ変"
        '
        'RadioButtonSyoki31
        '
        Me.RadioButtonSyoki31.Location = New System.Drawing.Point(4, 2)
        Me.RadioButtonSyoki31.Size = New System.Drawing.Size(66, 16)
        Me.RadioButtonSyoki31.Text = "終なし"
        '
        'RadioButtonSyoki33
        '
        Me.RadioButtonSyoki33.Location = New System.Drawing.Point(150, 2)
        Me.RadioButtonSyoki33.Size = New System.Drawing.Size(80, 16)
        Me.RadioButtonSyoki33.Text = "かな無変"
        '
        'RadioButtonSyoki32
        '
        Me.RadioButtonSyoki32.Location = New System.Drawing.Point(72, 2)
        Me.RadioButtonSyoki32.Size = New System.Drawing.Size(76, 16)
        Me.RadioButtonSyoki32.Text = "かな変"
        '
        'PanelSyoki3
        '
        Me.PanelSyoki3.BackColor = System.Drawing.Color.Bisque
        Me.PanelSyoki3.Controls.Add(Me.RadioButtonSyoki27)
        Me.PanelSyoki3.Controls.Add(Me.RadioButtonSyoki26)
        Me.PanelSyoki3.Controls.Add(Me.RadioButtonSyoki25)
        Me.PanelSyoki3.Controls.Add(Me.RadioButtonSyoki24)
        Me.PanelSyoki3.Controls.Add(Me.RadioButtonSyoki21)
        Me.PanelSyoki3.Controls.Add(Me.RadioButtonSyoki23)
        Me.PanelSyoki3.Controls.Add(Me.RadioButtonSyoki22)
        Me.PanelSyoki3.Enabled = False
        Me.PanelSyoki3.Location = New System.Drawing.Point(496, 106)
        Me.PanelSyoki3.Size = New System.Drawing.Size(232, 58)
        '
        'RadioButtonSyoki27
        '
        Me.RadioButtonSyoki27.Location = New System.Drawing.Point(102, 38)
        Me.RadioButtonSyoki27.Size = New System.Drawing.Size(84, 16)
        Me.RadioButtonSyoki27.Text = "手書き入力"
        '
        'RadioButtonSyoki26
        '
        Me.RadioButtonSyoki26.Location = New System.Drawing.Point(4, 38)
        Me.RadioButtonSyoki26.Size = New System.Drawing.Size(80, 16)
        Me.RadioButtonSyoki26.Text = "手書き検索"
        '
        'RadioButtonSyoki25
        '
        Me.RadioButtonSyoki25.Location = New System.Drawing.Point(102, 20)
        Me.RadioButtonSyoki25.Size = New System.Drawing.Size(100, 16)
        Me.RadioButtonSyoki25.Text = "ローマ字無変換"
        '
        'RadioButtonSyoki24
        '
        Me.RadioButtonSyoki24.Location = New System.Drawing.Point(4, 20)
        Me.RadioButtonSyoki24.Size = New System.Drawing.Size(88, 16)
        Me.RadioButtonSyoki24.Text = "ローマ字変換"
        '
        'RadioButtonSyoki21
        '
        Me.RadioButtonSyoki21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonSyoki21.Location = New System.Drawing.Point(4, 2)
        Me.RadioButtonSyoki21.Size = New System.Drawing.Size(56, 16)
        Me.RadioButtonSyoki21.Text = "漢なし"
        '
        'RadioButtonSyoki23
        '
        Me.RadioButtonSyoki23.Location = New System.Drawing.Point(136, 2)
        Me.RadioButtonSyoki23.Size = New System.Drawing.Size(80, 16)
        Me.RadioButtonSyoki23.Text = "かな無変換"
        '
        'RadioButtonSyoki22
        '
        Me.RadioButtonSyoki22.Location = New System.Drawing.Point(62, 2)
        Me.RadioButtonSyoki22.Size = New System.Drawing.Size(72, 16)
        Me.RadioButtonSyoki22.Text = "かな変換"
        '
        'PanelSyoki2
        '
        Me.PanelSyoki2.BackColor = System.Drawing.Color.LemonChiffon
        Me.PanelSyoki2.Controls.Add(Me.RadioButtonSyoki11)
        Me.PanelSyoki2.Controls.Add(Me.RadioButtonSyoki13)
        Me.PanelSyoki2.Controls.Add(Me.RadioButtonSyoki12)
        Me.PanelSyoki2.Enabled = False
        Me.PanelSyoki2.Location = New System.Drawing.Point(496, 84)
        Me.PanelSyoki2.Size = New System.Drawing.Size(232, 20)
        '
        'RadioButtonSyoki11
        '
        Me.RadioButtonSyoki11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonSyoki11.Location = New System.Drawing.Point(4, 2)
        Me.RadioButtonSyoki11.Size = New System.Drawing.Size(56, 16)
        Me.RadioButtonSyoki11.Text = "数なし"
        '
        'RadioButtonSyoki13
        '
        Me.RadioButtonSyoki13.Location = New System.Drawing.Point(136, 2)
        Me.RadioButtonSyoki13.Size = New System.Drawing.Size(94, 16)
        Me.RadioButtonSyoki13.Text = "ローマ字記号"
        '
        'RadioButtonSyoki12
        '
        Me.RadioButtonSyoki12.Location = New System.Drawing.Point(62, 2)
        Me.RadioButtonSyoki12.Size = New System.Drawing.Size(72, 16)
        Me.RadioButtonSyoki12.Text = "かな記号"
        '
        'LabelSyoki4
        '
        Me.LabelSyoki4.Enabled = False
        Me.LabelSyoki4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelSyoki4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelSyoki4.Location = New System.Drawing.Point(498, 68)
        Me.LabelSyoki4.Size = New System.Drawing.Size(74, 14)
        Me.LabelSyoki4.Text = "㊤数値入力"
        '
        'LabelSyoki3
        '
        Me.LabelSyoki3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelSyoki3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelSyoki3.Location = New System.Drawing.Point(496, 28)
        Me.LabelSyoki3.Size = New System.Drawing.Size(70, 14)
        Me.LabelSyoki3.Text = "起動ページ"
        '
        'PanelSyoki1
        '
        Me.PanelSyoki1.BackColor = System.Drawing.Color.Bisque
        Me.PanelSyoki1.Controls.Add(Me.RadioButtonSyoki3)
        Me.PanelSyoki1.Controls.Add(Me.RadioButtonSyoki4)
        Me.PanelSyoki1.Controls.Add(Me.RadioButtonSyoki5)
        Me.PanelSyoki1.Controls.Add(Me.RadioButtonSyoki2)
        Me.PanelSyoki1.Controls.Add(Me.RadioButtonSyoki1)
        Me.PanelSyoki1.Location = New System.Drawing.Point(496, 44)
        Me.PanelSyoki1.Size = New System.Drawing.Size(232, 20)
        '
        'RadioButtonSyoki3
        '
        Me.RadioButtonSyoki3.Location = New System.Drawing.Point(93, 2)
        Me.RadioButtonSyoki3.Size = New System.Drawing.Size(46, 16)
        Me.RadioButtonSyoki3.Text = "日時"
        '
        'RadioButtonSyoki4
        '
        Me.RadioButtonSyoki4.Location = New System.Drawing.Point(140, 2)
        Me.RadioButtonSyoki4.Size = New System.Drawing.Size(46, 16)
        Me.RadioButtonSyoki4.Text = "測高"
        '
        'RadioButtonSyoki5
        '
        Me.RadioButtonSyoki5.Location = New System.Drawing.Point(186, 2)
        Me.RadioButtonSyoki5.Size = New System.Drawing.Size(46, 16)
        Me.RadioButtonSyoki5.Text = "防災"
        '
        'RadioButtonSyoki2
        '
        Me.RadioButtonSyoki2.Location = New System.Drawing.Point(48, 2)
        Me.RadioButtonSyoki2.Size = New System.Drawing.Size(46, 16)
        Me.RadioButtonSyoki2.Text = "北極"
        '
        'RadioButtonSyoki1
        '
        Me.RadioButtonSyoki1.Location = New System.Drawing.Point(2, 2)
        Me.RadioButtonSyoki1.Size = New System.Drawing.Size(46, 16)
        Me.RadioButtonSyoki1.Text = "太陽"
        '
        'LabelSyoki2
        '
        Me.LabelSyoki2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular)
        Me.LabelSyoki2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelSyoki2.Location = New System.Drawing.Point(542, 4)
        Me.LabelSyoki2.Size = New System.Drawing.Size(188, 12)
        Me.LabelSyoki2.Text = "入力の設定は、動作に不安あり"
        '
        'LabelSyoki1
        '
        Me.LabelSyoki1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelSyoki1.ForeColor = System.Drawing.Color.DimGray
        Me.LabelSyoki1.Location = New System.Drawing.Point(494, 4)
        Me.LabelSyoki1.Size = New System.Drawing.Size(46, 20)
        Me.LabelSyoki1.Text = "設定"
        '
        'LabelSokkou1
        '
        Me.LabelSokkou1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelSokkou1.ForeColor = System.Drawing.Color.Brown
        Me.LabelSokkou1.Location = New System.Drawing.Point(4, 40)
        Me.LabelSokkou1.Size = New System.Drawing.Size(40, 18)
        Me.LabelSokkou1.Text = "縮尺"
        Me.LabelSokkou1.Visible = False
        '
        'TextBoxSokkou1
        '
        Me.TextBoxSokkou1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxSokkou1.Location = New System.Drawing.Point(50, 38)
        Me.TextBoxSokkou1.Size = New System.Drawing.Size(66, 23)
        Me.TextBoxSokkou1.Text = "太陽コンパスについて" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "原理（図も参照）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "①アナログ時計を水平にする。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "②時針を太陽の方向に向ける。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "③そのとき、時針と１２時のちょうど真中方向が南を示す。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "追記" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "①太陽コンパスは、アウトドア系の本や腕時計などで解説されていますが、詳しいことはよく分かりませんでした。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "②実際にやってみて、誤差が多いように感じました。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.TextBoxSokkou1.Visible = False
        '
        'TextBoxSokkou2
        '
        Me.TextBoxSokkou2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxSokkou2.Location = New System.Drawing.Point(166, 38)
        Me.TextBoxSokkou2.Size = New System.Drawing.Size(50, 23)
        Me.TextBoxSokkou2.Text = "北極星について" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "①北極星は北を示します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "②北極星を見つける場合、北斗七星とカシオペア座を基準に探すのが一般的（図を参照）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "追記" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "図について" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "①北極星を中心に夜空を円で描" & _
            "いていますが、北極星は天頂ではありません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "②北斗七星とカシオペア座は、北極星を中心に回転（東経１３５°、北緯３５°から見て）し" & _
            "ていますが、おおよその角度です。"
        Me.TextBoxSokkou2.Visible = False
        '
        'LabelSokkou3
        '
        Me.LabelSokkou3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelSokkou3.Location = New System.Drawing.Point(218, 40)
        Me.LabelSokkou3.Size = New System.Drawing.Size(16, 16)
        Me.LabelSokkou3.Text = "°"
        Me.LabelSokkou3.Visible = False
        '
        'LabelSokkou2
        '
        Me.LabelSokkou2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelSokkou2.ForeColor = System.Drawing.Color.Maroon
        Me.LabelSokkou2.Location = New System.Drawing.Point(120, 40)
        Me.LabelSokkou2.Size = New System.Drawing.Size(44, 18)
        Me.LabelSokkou2.Text = "角度"
        Me.LabelSokkou2.Visible = False
        '
        'LabelSokkou4
        '
        Me.LabelSokkou4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelSokkou4.ForeColor = System.Drawing.Color.Brown
        Me.LabelSokkou4.Location = New System.Drawing.Point(4, 66)
        Me.LabelSokkou4.Size = New System.Drawing.Size(44, 18)
        Me.LabelSokkou4.Text = "距離"
        Me.LabelSokkou4.Visible = False
        '
        'TextBoxSokkou3
        '
        Me.TextBoxSokkou3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxSokkou3.Location = New System.Drawing.Point(50, 64)
        Me.TextBoxSokkou3.Size = New System.Drawing.Size(66, 23)
        Me.TextBoxSokkou3.Text = "日時計について" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "一般的に日時計（柱型）は、北向で北緯（緯度）角度の影により時間を計測します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ここでの活用方法は、時間はわかっているので影の方向から北を見つけます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "①日時計の座標の影（赤線）の方向から、北を見つける。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "②影（赤線）は午前６時～午後６時まで表示されます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "追記" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "①日時計の座標は、東経１３５°北緯３５°から見たおおよそのものです。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "②正確に時間を計測したい場合は、" & _
            "日時計作成ソフトがあるようですのでインターネットで探してみてください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "私の使い方は、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "①おおよその日時計の座標を記憶しておく。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "②バイクなど運転している" & _
            "とき、影の方向により、おおよその北方向を見つけます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "これにより、曲がりくね" & _
            "った山道などで、大きく方向を間違えることはなくなりました。"
        Me.TextBoxSokkou3.Visible = False
        '
        'LabelSokkou5
        '
        Me.LabelSokkou5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelSokkou5.ForeColor = System.Drawing.Color.Maroon
        Me.LabelSokkou5.Location = New System.Drawing.Point(120, 66)
        Me.LabelSokkou5.Size = New System.Drawing.Size(56, 18)
        Me.LabelSokkou5.Text = "×歩数"
        Me.LabelSokkou5.Visible = False
        '
        'TextBoxSokkou4
        '
        Me.TextBoxSokkou4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxSokkou4.Location = New System.Drawing.Point(178, 64)
        Me.TextBoxSokkou4.Size = New System.Drawing.Size(56, 23)
        Me.TextBoxSokkou4.Text = "測高について" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "①視点より目標高の角度を測る。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "②目標までの距離を測る。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "③視点の高さを加える。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "式にすると、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "目標高＝距離×ＴＡＮ（角度×ＰＩ/１８０）＋視点高" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "私の使い方は、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "①予め、視点高と縮尺と距離（歩幅）を入力。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "②視点より目標高の角度を測る。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "③目標までの" & _
            "歩数を測る。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "これにより、大雑把だがメジャーなして測高できる。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "目標高の角度を測るとき、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "①画面の視点を目に近づけて測る。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "②腕を伸ばし画面の視点を目の高さと同じ位置にして測る。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "私の場合は、①の方が誤差が少ない。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "縮尺の使い方は、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "①山など離れた場所の目標高の角度を測る。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "②地図で目標までの距離を測る。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "③地図の縮尺を入力する。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "④縮尺にもよるが視点高は０で誤差の範囲とする。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "追記" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "①必要なので作成しましたが、大雑把な高さしか測れません。人にもよりますが、練習しないと物凄い誤差が出ると思います。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "②通常は、樹高計などで測ります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "③角度４５°、視点の高さ０で、垂直２等辺三角形に" & _
            "より、目標高＝歩いた距離（距離（歩幅）×歩数）となります。"
        Me.TextBoxSokkou4.Visible = False
        '
        'TextBoxSokkou5
        '
        Me.TextBoxSokkou5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxSokkou5.Location = New System.Drawing.Point(178, 90)
        Me.TextBoxSokkou5.Size = New System.Drawing.Size(56, 23)
        Me.TextBoxSokkou5.Text = "操作方法と注意事項" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "全体のこと、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "①プログラムの開始時に、ポコ" & _
            "ンパスの読込（PoCo4.xml）を行います。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "②ファイルより、データの読込／保存が可能です。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "③防災メモは、テキストファイルです。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "④測高の追加保" & _
            "存は、csvファイルで表計算ソフトなどで編集可能です。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "⑤リストは、防災の項目や、＊について、の説明を広" & _
            "げて表示し戻します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "操作方法は、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "①太陽コンパスは、太陽コンパスをクリックし、PCを水平にし、図のように太陽ま" & _
            "たは自分の影の方向に向ける。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "②北極星は、北極星をクリックし、北斗七星とカシオペア座を基準に北極星を探す。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "③日時計は、日時計をクリックし、影の方向から北をみ" & _
            "つける。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "④太陽コンパス／北極星／日時計は、時間など任意に入力できる。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　入力したら描画をクリックすると位置を表" & _
            "示する。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "⑤測高は、測高をクリックし、目標高の角度と距離と視点高と縮尺を入力し計算をする。詳しく" & _
            "は、ヘルプ→測高についてを参照。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "⑥画面の切替しでグラフィック表示に異常があれば、描画をクリックすると再描画する。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "⑦防災は、メモが保存可能。また、メニューのリストを続けてクリックする" & _
            "と メモ→HP紹介→日常の備え の順で拡大し元に戻る。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "⑧設定は、起動時の画面、一部の表示フ" & _
            "ォントサイズの設定が可能。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "注意事項は、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "①このソフトは、日常で方向が分からなくなったときのため作成しました（地下鉄を降り階段を上ったときな" & _
            "ど）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "②太陽コンパスは、自分の影で合わすなど目に対する注意をしてください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "③太陽コンパスの東西南北の表示位置は、機種により" & _
            "ずれます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "④ソフトを作成してみて、太陽コンパスはそれほど正確でないように思いました。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "⑤日時計は、北方向" & _
            "を見つけるために使用します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "⑥日時計の時間座標は、東経１３５°北緯３５°から見た、おおよそのものです（緯度経度により変化し" & _
            "ます）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "⑦北極星を見つるには、少し訓練が必要かと思います。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "⑧測高は、大雑把な高さし" & _
            "か測れません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "⑨防災ページの掲載内容は、防災のほんの一部です。各自で補足してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pocke" & _
            "tPC版の場合" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "①設定で、起動ページと入力モードの設定ができます。入力モードの動作がおかし" & _
            "い場合は、なしを選択してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "②入力項目をクリックするとInputPanelが表示されます。それ以外をクリックするとInputPanelは閉" & _
            "じます。ダブルクリックすると入力を全選択します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "③注意)機種により表示範囲に差があり、文" & _
            "字列の一部が欠けたり、リストボックスの表示行数が変わる場合があります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "④横画面は、現在のバージョンではサポートしていません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "PocketPC & Windows 共通版の場合" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "①設定で、起動ページの設定ができます（入" & _
            "力モードの不可）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "②横画面は、現在のバージョンではサポートしていません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.TextBoxSokkou5.Visible = False
        '
        'LabelSokkou6
        '
        Me.LabelSokkou6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelSokkou6.ForeColor = System.Drawing.Color.Brown
        Me.LabelSokkou6.Location = New System.Drawing.Point(90, 92)
        Me.LabelSokkou6.Size = New System.Drawing.Size(86, 18)
        Me.LabelSokkou6.Text = "視点の高さ"
        Me.LabelSokkou6.Visible = False
        '
        'FormCon
        '
        Me.ClientSize = New System.Drawing.Size(732, 272)
        Me.Controls.Add(Me.TextBoxSokkou5)
        Me.Controls.Add(Me.LabelSokkou6)
        Me.Controls.Add(Me.TextBoxSokkou4)
        Me.Controls.Add(Me.LabelSokkou5)
        Me.Controls.Add(Me.TextBoxSokkou3)
        Me.Controls.Add(Me.LabelSokkou4)
        Me.Controls.Add(Me.LabelSokkou3)
        Me.Controls.Add(Me.TextBoxSokkou2)
        Me.Controls.Add(Me.LabelSokkou2)
        Me.Controls.Add(Me.TextBoxSokkou1)
        Me.Controls.Add(Me.LabelSokkou1)
        Me.Controls.Add(Me.TextBoxBou1)
        Me.Controls.Add(Me.TextBoxBou3)
        Me.Controls.Add(Me.TextBoxBou2)
        Me.Controls.Add(Me.LabelSyoki7)
        Me.Controls.Add(Me.PanelSyoki5)
        Me.Controls.Add(Me.LabelSyoki6)
        Me.Controls.Add(Me.LabelSyoki5)
        Me.Controls.Add(Me.PanelSyoki4)
        Me.Controls.Add(Me.PanelSyoki3)
        Me.Controls.Add(Me.PanelSyoki2)
        Me.Controls.Add(Me.LabelSyoki4)
        Me.Controls.Add(Me.LabelSyoki3)
        Me.Controls.Add(Me.PanelSyoki1)
        Me.Controls.Add(Me.LabelSyoki2)
        Me.Controls.Add(Me.LabelSyoki1)
        Me.Controls.Add(Me.LabelBou2)
        Me.Controls.Add(Me.PanelBou6)
        Me.Controls.Add(Me.PanelBou4)
        Me.Controls.Add(Me.PanelBou5)
        Me.Controls.Add(Me.PanelBou3)
        Me.Controls.Add(Me.PanelBou2)
        Me.Controls.Add(Me.PanelBou1)
        Me.Controls.Add(Me.LabelBou1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ButtonByo)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label5)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Text = "ポコンパス v4.0.0 cf1f1"

    End Sub
#End Region

End Class
