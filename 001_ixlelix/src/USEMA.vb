''' <summary>
''' Checks a user name and password against the USEM table. On load the combo box lists every USEM
''' name and shows the first row's name. Command1 looks for a row matching the trimmed name and
''' password; on a match it keeps the USECHECK flag, hides this form and shows MY_MAIN modally,
''' otherwise it shows a message box. Command2 ends the program.
''' </summary>
Friend Class USEMA
	Inherits System.Windows.Forms.Form
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		my_sql = "SELECT * FROM USEM WHERE NAME='" & Trim(Combo1.Text).Replace("'", "''") & "'" & " AND PASSE='" & Trim(Text2.Text).Replace("'", "''") & "'"
		adonej = READTABLE(my_sql, SQLDATACONNSTRING)
        If adonej.Rows.Count <> 0 Then
            ' A null USECHECK leaves MYusecheckbool at the value it already held.
            If TypeOf (adonej.Rows(0).Item("USECHECK")) Is DBNull Then
            Else
                MYusecheckbool = CBool(adonej.Rows(0).Item("USECHECK"))
            End If
            Me.Hide()
            MY_MAIN.ShowDialog()
        Else
            MsgBox("用户或密码不正确")
        End If
        adonej.Dispose()
    End Sub
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        End
    End Sub
    Public Sub locsusem()
        Combo1.Items.Clear()
        my_sql = "SELECT * FROM USEM "
        adonej = READTABLE(my_sql, SQLDATACONNSTRING)
        Combo1.Text = adonej.Rows(0).Item("name")
        For ijk1 = 0 To adonej.Rows.Count - 1
            Combo1.Items.Add(adonej.Rows(ijk1).Item("name"))
        Next
        adonej.Dispose()
    End Sub
    Private Sub USEM_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        locsusem()
    End Sub
End Class
