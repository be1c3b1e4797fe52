' Switches the form between mutually exclusive views by toggling the visibility and layout of
' control groups, and records the current view in SunHoFg. Each view method first hides the other
' groups through the *Hyouji helpers and then shows its own. SouTyuui and Tyosaku reuse TextBox2
' as a text pane that nearly fills the area, Set1 shows the Syoki group, and Bousai shows the Bou
' group. Bousai reads SunHoFg to choose its next step, so the value left by the other view methods
' decides whether a call opens the Bou view or advances its zoom cycle.
Partial Public Class FormCon
    Inherits System.Windows.Forms.Form

    Private Sub SouTyuui()
        SunHoFg = 21
        BouHyouji(False)
        Set1Hyouji(False)
        SokkouHyouji(False)
        Label5.Visible = False
        TextBox1.Visible = False
        ButtonByo.Visible = False
        PictureBox1.Visible = False
        ' TextBox2 is resized to nearly fill the area here, just as Tyosaku does with PoCoText(5);
        ' only the text index and the SunHoFg value differ between the two.
        TextBox2.Text = PoCoText(4)
        TextBox2.Location = New Point(4, 4)
        TextBox2.Size = New Size(232, 260)
        TextBox2.Visible = True
    End Sub

    Private Sub Tyosaku()
        SunHoFg = 22
        BouHyouji(False)
        Set1Hyouji(False)
        SokkouHyouji(False)
        Label5.Visible = False
        TextBox1.Visible = False
        ButtonByo.Visible = False
        PictureBox1.Visible = False
        TextBox2.Text = PoCoText(5)
        TextBox2.Location = New Point(4, 4)
        TextBox2.Size = New Size(232, 260)
        TextBox2.Visible = True
    End Sub

    Private Sub BouHyouji(ByVal bfg As Boolean)
        LabelBou1.Visible = bfg
        LabelBou2.Visible = bfg
        TextBoxBou1.Visible = bfg
        TextBoxBou3.Visible = bfg
        TextBoxBou2.Visible = bfg
        PanelBou1.Visible = bfg
        PanelBou2.Visible = bfg
        PanelBou3.Visible = bfg
        PanelBou4.Visible = bfg
        PanelBou5.Visible = bfg
        PanelBou6.Visible = bfg
    End Sub

    Private Sub Bousai()
        ' Any SunHoFg outside 05 and 51-53, such as 20, 21 or 22 from the other views, lands in
        ' Case Else and opens the tiled Bou view. Once it is open, each call zooms the next box:
        ' 05 to 51 enlarges TextBoxBou1, 51 to 52 swaps to TextBoxBou3, 52 to 53 swaps to
        ' TextBoxBou2, and 53 returns to the tiled layout at 05, so four calls complete a cycle.
        Select Case SunHoFg
            Case 05
                TextBoxBou1.Location = New Point(2, 2)
                TextBoxBou1.Size = New Size(236, 264)
                SunHoFg = 51
            Case 51
                TextBoxBou1.Visible = False
                TextBoxBou3.Location = New Point(2, 2)
                TextBoxBou3.Size = New Size(236, 264)
                ' The box leaving full size is hidden and put back at its tiled bounds, so the 53
                ' step only has to show it again.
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
            Case 53
                TextBoxBou1.Visible = True
                TextBoxBou3.Visible = True
                TextBoxBou2.Location = New Point(2, 206)
                TextBoxBou2.Size = New Size(236, 60)
                SunHoFg = 05
            Case Else
                SunHoFg = 05
                Set1Hyouji(False)
                SokkouHyouji(False)
                Label5.Visible = False
                TextBox1.Visible = False
                TextBox2.Visible = False
                ButtonByo.Visible = False
                PictureBox1.Visible = False
                TextBoxBou1.Location = New Point(2, 28)
                TextBoxBou1.Size = New Size(96, 110)
                TextBoxBou3.Location = New Point(2, 140)
                TextBoxBou3.Size = New Size(96, 64)
                TextBoxBou2.Location = New Point(2, 206)
                TextBoxBou2.Size = New Size(236, 60)
                TextBoxBou1.Visible = True
                TextBoxBou3.Visible = True
                TextBoxBou2.Visible = True
                BouHyouji(True)
        End Select
    End Sub

    Private Sub Set1Hyouji(ByVal sfg As Boolean)
        LabelSyoki1.Visible = sfg
        LabelSyoki2.Visible = sfg
        LabelSyoki3.Visible = sfg
        LabelSyoki4.Visible = sfg
        LabelSyoki5.Visible = sfg
        LabelSyoki6.Visible = sfg
        LabelSyoki7.Visible = sfg
        PanelSyoki1.Visible = sfg
        PanelSyoki2.Visible = sfg
        PanelSyoki3.Visible = sfg
        PanelSyoki4.Visible = sfg
        PanelSyoki5.Visible = sfg
    End Sub

    Private Sub Set1()
        SunHoFg = 20
        BouHyouji(False)
        SokkouHyouji(False)
        Label5.Visible = False
        TextBox1.Visible = False
        TextBox2.Visible = False
        ButtonByo.Visible = False
        PictureBox1.Visible = False
        Set1Hyouji(True)
    End Sub

    Private Sub SokkouHyouji(ByVal sfg As Boolean)
        LabelSokkou1.Visible = sfg
        LabelSokkou2.Visible = sfg
        LabelSokkou3.Visible = sfg
        LabelSokkou4.Visible = sfg
        LabelSokkou5.Visible = sfg
        LabelSokkou6.Visible = sfg
        ' TextBox1 belongs to this group's toggle as well, so hiding the group also hides TextBox1
        ' along with its labels and text boxes.
        TextBox1.Visible = sfg
        TextBoxSokkou1.Visible = sfg
        TextBoxSokkou2.Visible = sfg
        TextBoxSokkou3.Visible = sfg
        TextBoxSokkou4.Visible = sfg
        TextBoxSokkou5.Visible = sfg
    End Sub

End Class
