' Defines a Windows Forms window that is also the program's entry point: the shared Main creates
' one instance and hands it to Application.Run, which processes window messages until that form
' closes. The constructor runs the base Form constructor and then InitializeComponent, so the
' controls are usable only after that call returns. Menu items, text boxes, labels, check boxes,
' radio buttons, panels, a picture box and an image list are declared as WithEvents fields, so
' Handles clauses in the class can bind to their events. Private state is also kept here: sixteen
' late-bound Object fields, a two-dimensional Object table and several small fixed-size arrays,
' each starting at its type's default.
Partial Public Class FormCon
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Shared so it can run before any FormCon exists; it is the process entry point and the only
    ''' place in the code shown that creates the form.
    ''' </summary>
    Public Shared Sub Main()
        ' Run shows the new form and blocks this thread in the message loop, so Main returns and
        ' the application ends only when this form closes.
        System.Windows.Forms.Application.Run(New FormCon)
    End Sub

    ''' <summary>
    ''' WithEvents lets a method declared with Handles MainMenu1 receive its events; if the field is
    ''' assigned a different menu object, those handlers move to the new object automatically.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu

    ''' <summary>
    ''' Public and parameterless, which is how Main creates the form.
    ''' </summary>
    Public Sub New()
        ' The base Form constructor must finish before InitializeComponent builds and places
        ' controls on it.
        MyBase.New()

        'The CLR Form Designer requires this call.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only forwards to Form.Dispose, which releases the window handle and the child controls
        ' when disposing is True; this class adds no cleanup of its own.
        MyBase.Dispose(disposing)
    End Sub

#End Region
    ''' <summary>
    ''' Each control field is Friend, so code in the same assembly can reach it, and WithEvents, so
    ''' Handles clauses can bind to it; all are Nothing until InitializeComponent assigns them.
    ''' </summary>
    Friend WithEvents RadioButtonSyoki3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSyoki5 As System.Windows.Forms.RadioButton
    Friend WithEvents MIHidTui As System.Windows.Forms.MenuItem
    Friend WithEvents MIHelSep3 As System.Windows.Forms.MenuItem
    Friend WithEvents MIBouHoz As System.Windows.Forms.MenuItem
    Friend WithEvents MITyo As System.Windows.Forms.MenuItem
    Friend WithEvents MIHelSep2 As System.Windows.Forms.MenuItem
    Friend WithEvents MISou As System.Windows.Forms.MenuItem
    Friend WithEvents MISokTui As System.Windows.Forms.MenuItem
    Friend WithEvents MIHokTui As System.Windows.Forms.MenuItem
    Friend WithEvents MITaiTui As System.Windows.Forms.MenuItem
    Friend WithEvents MISet As System.Windows.Forms.MenuItem
    Friend WithEvents MIList As System.Windows.Forms.MenuItem
    Friend WithEvents MIBouYom As System.Windows.Forms.MenuItem
    Friend WithEvents MIFileSep2 As System.Windows.Forms.MenuItem
    Friend WithEvents MISokHoz As System.Windows.Forms.MenuItem
    Friend WithEvents MIFileSep1 As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MIBou As System.Windows.Forms.MenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBou3 As System.Windows.Forms.TextBox
    Friend WithEvents MIIdoSep2 As System.Windows.Forms.MenuItem
    Friend WithEvents TextBoxBou2 As System.Windows.Forms.TextBox
    Friend WithEvents LabelBou2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxBou1 As System.Windows.Forms.TextBox
    Friend WithEvents PanelBou6 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxBou11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxBou10 As System.Windows.Forms.CheckBox
    Friend WithEvents PanelBou4 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxBou8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxBou7 As System.Windows.Forms.CheckBox
    Friend WithEvents PanelBou5 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxBou9 As System.Windows.Forms.CheckBox
    Friend WithEvents PanelBou3 As System.Windows.Forms.Panel
    Friend WithEvents MISok As System.Windows.Forms.MenuItem
    Friend WithEvents CheckBoxBou6 As System.Windows.Forms.CheckBox
    Friend WithEvents PanelBou2 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxBou5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxBou4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxBou3 As System.Windows.Forms.CheckBox
    Friend WithEvents PanelBou1 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxBou2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxBou1 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelBou1 As System.Windows.Forms.Label
    Friend WithEvents LabelSyoki7 As System.Windows.Forms.Label
    Friend WithEvents PanelSyoki5 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonSyoki44 As System.Windows.Forms.RadioButton
    Friend WithEvents MIIdoSep1 As System.Windows.Forms.MenuItem
    Friend WithEvents RadioButtonSyoki43 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSyoki42 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSyoki41 As System.Windows.Forms.RadioButton
    Friend WithEvents LabelSyoki6 As System.Windows.Forms.Label
    Friend WithEvents LabelSyoki5 As System.Windows.Forms.Label
    Friend WithEvents PanelSyoki4 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonSyoki34 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSyoki37 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSyoki39 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSyoki38 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSyoki36 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSyoki35 As System.Windows.Forms.RadioButton
    Friend WithEvents MIHid As System.Windows.Forms.MenuItem
    Friend WithEvents RadioButtonSyoki31 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSyoki33 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSyoki32 As System.Windows.Forms.RadioButton
    Friend WithEvents PanelSyoki3 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonSyoki27 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSyoki26 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSyoki25 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSyoki24 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSyoki21 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSyoki23 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSyoki22 As System.Windows.Forms.RadioButton
    Friend WithEvents PanelSyoki2 As System.Windows.Forms.Panel
    Friend WithEvents MIHok As System.Windows.Forms.MenuItem
    Friend WithEvents RadioButtonSyoki11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSyoki13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSyoki12 As System.Windows.Forms.RadioButton
    Friend WithEvents LabelSyoki4 As System.Windows.Forms.Label
    Friend WithEvents LabelSyoki3 As System.Windows.Forms.Label
    Friend WithEvents PanelSyoki1 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonSyoki2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSyoki1 As System.Windows.Forms.RadioButton
    Friend WithEvents LabelSyoki2 As System.Windows.Forms.Label
    Friend WithEvents ButtonByo As System.Windows.Forms.Button
    Friend WithEvents RadioButtonSyoki4 As System.Windows.Forms.RadioButton
    Friend WithEvents LabelSokkou1 As System.Windows.Forms.Label
    Friend WithEvents MITai As System.Windows.Forms.MenuItem
    Friend WithEvents TextBoxSokkou1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSokkou2 As System.Windows.Forms.TextBox
    Friend WithEvents LabelSokkou3 As System.Windows.Forms.Label
    Friend WithEvents LabelSokkou2 As System.Windows.Forms.Label
    Friend WithEvents LabelSokkou4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSokkou3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelSokkou5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSokkou4 As System.Windows.Forms.TextBox
    Friend WithEvents MIPoCHoz As System.Windows.Forms.MenuItem
    Friend WithEvents LabelSokkou6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSokkou5 As System.Windows.Forms.TextBox
    Friend WithEvents MenuItemHel As System.Windows.Forms.MenuItem
    Friend WithEvents MIIdo As System.Windows.Forms.MenuItem
    Friend WithEvents MIHelSep1 As System.Windows.Forms.MenuItem
    Friend WithEvents LabelSyoki1 As System.Windows.Forms.Label
    Friend WithEvents MIVer As System.Windows.Forms.MenuItem
    Friend WithEvents MIFile As System.Windows.Forms.MenuItem
    Friend WithEvents MIPoCYom As System.Windows.Forms.MenuItem
    Friend WithEvents MIEnd As System.Windows.Forms.MenuItem

    ''' <summary>
    ''' Declared As Object, so they hold Nothing until assigned, and arithmetic or member calls on
    ''' them are resolved at run time rather than checked when compiling.
    ''' </summary>
    Private kix As Object
    Private kiy As Object
    Private mix As Object
    Private miy As Object
    Private hix As Object
    Private hiy As Object
    Private nix As Object
    Private niy As Object
    ''' <summary>
    ''' These eight repeat the names of the eight fields above with a t suffix, again as x and y
    ''' pairs, and are equally untyped.
    ''' </summary>
    Private kixt As Object
    Private kiyt As Object
    Private mixt As Object
    Private miyt As Object
    Private hixt As Object
    Private hiyt As Object
    Private nixt As Object
    Private niyt As Object
    ''' <summary>
    ''' VB bounds are inclusive upper bounds, so this is a 13 by 3 table (indices 0 to 12 and 0 to
    ''' 2), 39 Object slots that all start as Nothing.
    ''' </summary>
    Private hoku(12, 2) As Object
    ''' <summary>
    ''' Integer, so it starts at 0 until code sets it.
    ''' </summary>
    Private SunHoFg As Integer
    ''' <summary>
    ''' A DateTime structure can't be Nothing; until assigned it holds DateTime.MinValue.
    ''' </summary>
    Private MyTime As DateTime
    ''' <summary>
    ''' Five elements, indices 0 to 4, each starting at 0.
    ''' </summary>
    Private SyoSet(4) As Integer
    ''' <summary>
    ''' Three slots, indices 0 to 2, all Nothing until filled, so reading one before assignment
    ''' gives Nothing, not an empty string.
    ''' </summary>
    Private FullFileName(2) As String
    ''' <summary>
    ''' Two integers at indices 0 and 1, both starting at 0.
    ''' </summary>
    Private LoXY(1) As Integer
    ''' <summary>
    ''' Six string slots, indices 0 to 5, each Nothing until assigned.
    ''' </summary>
    Private PoCoText(5) As String

End Class
