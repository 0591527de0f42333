' Shows a student Profile table and lets the user list, add, edit and delete its rows over OleDb.
' Load fills the bound dataset and opens one shared connection, objCon, which every button handler
' then reuses without reopening, so Load must run before any button works. Each handler builds a
' new command in the shared objCmd field. Insert, update and delete read their values through
' InputBox prompts and report the outcome in a message box.
Imports System.Data.OleDb

Public Class Form1
    Dim objCon As OleDbConnection
    Dim objCmd As OleDbCommand


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ProfileTableAdapter.Fill(Me.StudentDataSet.Profile)
        ' The connection stays open for the form's lifetime, so the handlers below can run
        ' commands directly.
        objCon = New OleDbConnection(My.Settings.StudentConnectionString)
        objCon.Open()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim intRow As Integer
        ' The labels act as five parallel columns; matching lines across them belong to the same
        ' row, so all five are cleared and rebuilt together.
        Label1.Text = ""
        Label2.Text = ""
        Label3.Text = ""
        Label4.Text = ""
        Label5.Text = ""
        objCmd = New OleDbCommand("SELECT * FROM Profile", objCon)
        Dim objDR As OleDbDataReader = objCmd.ExecuteReader
        ' Running row number starting at 0, shown beside each row; it is not the stored ID.
        intRow = 0
        Do While objDR.Read = True

                ' For three rows, Label1 ends as "0", "1" and "2" on separate lines.
                Label1.Text &= intRow & vbCrLf
            Label2.Text &= objDR("ID") & vbCrLf
                Label3.Text &= objDR("FirstName") & vbCrLf
                Label4.Text &= objDR("LastName") & vbCrLf
                Label5.Text &= objDR("Sex") & vbCrLf
            intRow = intRow + 1
        Loop
        ' The reader must be closed before another command runs on this same connection, or the
        ' next button's command fails.
        objDR.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' InputBox returns an empty string on Cancel, and the insert still goes ahead with it.
        Dim ID As String = InputBox("กรุณาใส่รหัสนิสิต", "เพิ่มข้อมูลนิสิต")
        Dim FirstName As String = InputBox("กรุณาใส่ชื่อนิสิต", "เพิ่มข้อมูลนิสิต")
        Dim LastName As String = InputBox("กรุณาใส่นามสกุลนิสิต", "เพิ่มข้อมูลนิสิต")
        Dim Sex As String = InputBox("กรุณาใส่เพศนิสิต", "เพิ่มข้อมูลนิสิต")

        ' OleDb binds ? placeholders by position, not by name, so the parameters must be added in
        ' column order; the "@" names are ignored.
        objCmd = New OleDbCommand("insert into Profile(ID,FirstName,LastName,Sex) values(?,?,?,?)", objCon)
        objCmd.Parameters.AddWithValue("@ID", ID)
        objCmd.Parameters.AddWithValue("@FirstName", FirstName)
        objCmd.Parameters.AddWithValue("@LastName", LastName)
        objCmd.Parameters.AddWithValue("@Sex", Sex)
        Try
            objCmd.ExecuteNonQuery()
            MessageBox.Show("เพิ่มข้อมูลเรียบร้อย", "ผลการทำงาน", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("ไม่สามารถเพิ่มข้อมูล", "ผลการทำงาน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim ID As String = InputBox("กรุณาใส่รหัสนิสิตที่ต้องการแก้ไขข้อมูล", "แก้ไขข้อมูล")
        Dim NewID As String = InputBox("กรุณาใส่รหัสนิสิต", "เพิ่มข้อมูลนิสิต")
        Dim FirstName As String = InputBox("กรุณาใส่ชื่อนิสิต", "เพิ่มข้อมูลนิสิต")
        Dim LastName As String = InputBox("กรุณาใส่นามสกุลนิสิต", "เพิ่มข้อมูลนิสิต")
        Dim Sex As String = InputBox("กรุณาใส่เพศนิสิต", "เพิ่มข้อมูลนิสิต")

        ' Parameter order matters here: the four new values fill the SET placeholders and the old
        ' ID, added last, fills WHERE. For example, old "A1" and new "B2" renames row A1 to B2.
        objCmd = New OleDbCommand("Update Profile Set ID=?,FirstName=?,LastName=?,Sex=? Where ID=?", objCon)
        objCmd.Parameters.AddWithValue("@NewID", NewID)
        objCmd.Parameters.AddWithValue("@FirstName", FirstName)
        objCmd.Parameters.AddWithValue("@LastName", LastName)
        objCmd.Parameters.AddWithValue("@Sex", Sex)
        objCmd.Parameters.AddWithValue("@ID", ID)
        Try
            Dim intRecord As Byte = objCmd.ExecuteNonQuery()
            ' ExecuteNonQuery returns the number of affected rows, so 0 means no row had the
            ' entered ID.
            If intRecord > 0 Then
                MessageBox.Show("แก้ไขข้อมูลเรียบร้อยแล้ว", "ผลการทำงาน", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("ไม่มีข้อมูลแก้ไข", "ผลการทำงาน", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show("ไม่มีสามารถแก้ไขข้อมูลได้", "ผลการทำงาน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim ID As String = InputBox("กรุณาใส่รหัสนิสิตที่ต้องการลบข้อมูล", "ลบข้อมูล")
        ' This follows the same pattern as the update: positional ID and a count of affected rows,
        ' where 0 means nothing matched.
        objCmd = New OleDbCommand("delete from Profile where ID=?", objCon)
        objCmd.Parameters.AddWithValue("@ID", ID)
        Try
            Dim intRecord As Byte = objCmd.ExecuteNonQuery()
            If intRecord > 0 Then
                MessageBox.Show("ลบข้อมูลเรียบร้อยแล้ว", "ผลการทำงาน", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("ไม่มีข้อมูลลบ", "ผลการทำงาน", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show("ไม่มีสามารถลบข้อมูลได้", "ผลการทำงาน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
