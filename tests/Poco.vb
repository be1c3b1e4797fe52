<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Test helper: shows a FormCon as the program does (its Load reads the PoCo4.xml beside the
' exe) and reaches its private members by reflection. Files that a test writes go to Temp.
Public NotInheritable Class Poco
    Implements IDisposable

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Public ReadOnly Form As New FormCon
    Public ReadOnly Temp As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(Temp)
        Form.Show()
    End Sub

    ' A control (a WithEvents property) or a field of the form.
    Default Public Property Item(name As String) As Object
        Get
            Dim p = GetType(FormCon).GetProperty(name, Flags)
            If p IsNot Nothing Then Return p.GetValue(Form)
            Return GetType(FormCon).GetField(name, Flags).GetValue(Form)
        End Get
        Set(value As Object)
            GetType(FormCon).GetField(name, Flags).SetValue(Form, value)
        End Set
    End Property

    Public Function Run(name As String, ParamArray args() As Object) As Object
        Return GetType(FormCon).GetMethod(name, Flags).Invoke(Form, args)
    End Function

    ' Points FullFileName(index) at a file of that name in Temp and returns its path.
    Public Function FileIn(index As Integer, name As String) As String
        Dim full = Path.Combine(Temp, name)
        Me("FullFileName")(index) = full
        Return full
    End Function

    ' What PictureBox1_Paint draws for the current page.
    Public Function Paint() As Bitmap
        Dim bmp As New Bitmap(232, 238)
        Using g = Graphics.FromImage(bmp)
            Run("PictureBox1_Paint", Form, New PaintEventArgs(g, New Rectangle(0, 0, 232, 238)))
        End Using
        Return bmp
    End Function

    ' Runs action, answers the first message box it opens with result, and returns that box's
    ' caption, or Nothing when none opened.
    Public Function Answer(result As DialogResult, action As Action) As String
        Dim caption As String = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim box As Form = Nothing
                For Each f As Form In Application.OpenForms
                    If f IsNot Form Then box = f
                Next
                If box Is Nothing Then Return
                timer.Stop()
                caption = box.Text
                box.DialogResult = result
            End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return caption
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        Directory.Delete(Temp, True)
    End Sub
End Class
