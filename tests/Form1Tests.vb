Imports Xunit

' Each test drives the real Form1 on a fresh copy of the shipped Student.mdb. The prompts and
' message boxes are modal, so a timer ticking in their loops answers them.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own form and its own copy
    ''' of the database.
    ''' </summary>
    Private ReadOnly Form As WindowsApplication1.Form1
    Private ReadOnly Messages As New List(Of String)

    Public Sub New()
        ' A random folder under the temp directory keeps tests from sharing rows or changing the
        ' shipped file.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Student.mdb"), IO.Path.Combine(folder, "Student.mdb"))
        ' This must come before the form is built, because the form's data set is already filled
        ' once it is created and shown.
        AppDomain.CurrentDomain.SetData("DataDirectory", folder)
        Form = New WindowsApplication1.Form1()
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
    End Sub

    ' Clicks the button, types the answers into its prompts in turn and notes each message shown.
    Private Sub Click(ByVal button As Button, ByVal ParamArray answers() As String)
        Dim answered As Integer = 0
        ' The timer must be running before PerformClick, because the click does not return until
        ' every dialog it opens has closed.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                ' The newest open form is taken as the dialog; if it is still the main form,
                ' nothing is up yet and this tick does nothing.
                Dim dialog As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                If dialog Is Form Then Return
                ' A message box is told apart from a prompt by a private instance field named
                ' msgbox_text, read through reflection.
                Dim text = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                If text IsNot Nothing Then
                    Messages.Add(CStr(text.GetValue(dialog)))
                    dialog.Close()
                Else
                    ' A prompt must hold exactly one TextBox, or Single throws; answers are used
                    ' in order, and indexing past the array throws.
                    dialog.Controls.OfType(Of TextBox)().Single().Text = answers(answered)
                    answered += 1
                    dialog.AcceptButton.PerformClick()
                End If
            End Sub
        timer.Start()
        button.PerformClick()
        timer.Stop()
        ' Fails the test if the form asked for fewer prompts than answers were given.
        Assert.Equal(answers.Length, answered)
    End Sub

    Private Function Ids() As String()
        Form.ProfileTableAdapter.Fill(Form.StudentDataSet.Profile)
        ' The rows are re-read from the file first, and the IDs are sorted as strings.
        Return Form.StudentDataSet.Profile.Cast(Of WindowsApplication1.StudentDataSet.ProfileRow)().Select(Function(row) row.ID).OrderBy(Function(id) id).ToArray()
    End Function

    <Fact>
    Public Sub StartFillsTheDataSetFromTheFile()
        Assert.Equal(2, Form.StudentDataSet.Profile.Count)
        Assert.Equal("สมชาย", Form.StudentDataSet.Profile.FindByID("4901").FirstName)
    End Sub

    <Fact>
    Public Sub ShowListsEveryRowOnceEvenWhenClickedTwice()
        Click(Form.Button1)
        Click(Form.Button1)
        ' Label1 numbers the rows from 0; matching text after two clicks shows that the second
        ' click replaced the lists rather than appending to them.
        Assert.Equal("0" & vbCrLf & "1" & vbCrLf, Form.Label1.Text)
        Assert.Equal("4901" & vbCrLf & "4902" & vbCrLf, Form.Label2.Text)
        Assert.Equal("สมชาย" & vbCrLf & "สมหญิง" & vbCrLf, Form.Label3.Text)
        Assert.Equal("ใจดี" & vbCrLf & "รักเรียน" & vbCrLf, Form.Label4.Text)
        Assert.Equal("ชาย" & vbCrLf & "หญิง" & vbCrLf, Form.Label5.Text)

        ' Rows are numbered past 255 too.
        Using connection As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & IO.Path.Combine(CStr(AppDomain.CurrentDomain.GetData("DataDirectory")), "Student.mdb"))
            connection.Open()
            ' Writes 300 rows with IDs 5000 to 5299 straight into the file, giving 302 rows, so
            ' the last numbers shown are 300 and 301.
            Using command As New Mono.Data.Sqlite.SqliteCommand("WITH RECURSIVE n(i) AS (SELECT 5000 UNION ALL SELECT i + 1 FROM n WHERE i < 5299) INSERT INTO Profile SELECT i, 'ก', 'ข', 'ค' FROM n", connection)
                command.ExecuteNonQuery()
            End Using
        End Using
        Click(Form.Button1)
        Assert.EndsWith(vbCrLf & "300" & vbCrLf & "301" & vbCrLf, Form.Label1.Text)
        Assert.EndsWith(vbCrLf & "5299" & vbCrLf, Form.Label2.Text)
    End Sub

    <Fact>
    Public Sub AddInsertsTheRowAndRefusesADuplicateID()
        Click(Form.Button2, "4903", "มานี", "มีนา", "หญิง")
        ' Reuses 4903, so the form must refuse it and keep the first name.
        Click(Form.Button2, "4903", "ชูใจ", "ใจดี", "หญิง")
        Assert.Equal({"เพิ่มข้อมูลเรียบร้อย", "ไม่สามารถเพิ่มข้อมูล"}, Messages)
        Assert.Equal({"4901", "4902", "4903"}, Ids())
        Assert.Equal("มานี", Form.StudentDataSet.Profile.FindByID("4903").FirstName)
    End Sub

    <Fact>
    Public Sub EditChangesTheRowAndItsKeyAndReportsAMissingOrDuplicateID()
        ' The answers are the old ID, the new ID and three fields; the third call tries to move
        ' 4902 onto 4909, which is already taken.
        Click(Form.Button3, "4901", "4909", "มานะ", "ขยัน", "ชาย")
        Click(Form.Button3, "9999", "9998", "ก", "ข", "ค")
        Click(Form.Button3, "4902", "4909", "ก", "ข", "ค")
        Assert.Equal({"แก้ไขข้อมูลเรียบร้อยแล้ว", "ไม่มีข้อมูลแก้ไข", "ไม่มีสามารถแก้ไขข้อมูลได้"}, Messages)
        Assert.Equal({"4902", "4909"}, Ids())
        Assert.Equal("มานะ", Form.StudentDataSet.Profile.FindByID("4909").FirstName)
        Assert.Equal("สมหญิง", Form.StudentDataSet.Profile.FindByID("4902").FirstName)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheRowAndReportsAMissingID()
        Click(Form.Button4, "4902")
        ' Deleting the same ID again reaches the missing-row message.
        Click(Form.Button4, "4902")
        Assert.Equal({"ลบข้อมูลเรียบร้อยแล้ว", "ไม่มีข้อมูลลบ"}, Messages)
        Assert.Equal({"4901"}, Ids())
    End Sub
End Class
