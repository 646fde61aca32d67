''' <summary>
''' Builds a menu at load time from the rows read from table Univerzalna, with one button per row
''' and each button's Name holding a form class name from NazivForme1; clicking a button passes that
''' name to showFormDynamically, which creates and shows the form modally.
''' </summary>
Public Class frmUniverzalnaMeni

    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim gSQL As String
    Dim BrojRedova As Integer

    Private Sub frmUniverzalnaMeni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        gSQL = "SELECT * FROM Univerzalna"
        Call CitajTabelu1(myTable1, gSQL, " ")
        ' The loop needs BrojRedovaW1 to be at most myTable1's row count, or Rows.Item(i) fails.
        BrojRedova = BrojRedovaW1

        Dim DynamicButtons As New List(Of Button)
        For i As Integer = 0 To BrojRedova - 1
            Red1 = myTable1.Rows.Item(i)
            Dim myButton As New Button
            ' For row 2, Count is already 2, giving (60, 100), so buttons step 20 right and 40
            ' down.
            myButton.Location = New Point(20 + i * 20, 20 + DynamicButtons.Count * 40)
            myButton.Name = CStr(Red1.Item("NazivForme1"))
            myButton.Text = CStr(Red1.Item("NazivUMeniju"))
            Me.Controls.Add(myButton)
            DynamicButtons.Add(myButton)
            AddHandler myButton.Click, AddressOf UserButtonHandler
        Next
    End Sub

    Private Sub UserButtonHandler(ByVal sender As System.Windows.Forms.Button, ByVal e As System.EventArgs)
        Call showFormDynamically(sender.Name)

    End Sub

    Public Sub showFormDynamically(ByVal frmForm As String)
        ' Button Name must be a form class name in Brarimex; an unknown name makes GetType return
        ' Nothing and CreateInstance throw.
        Dim f As Object = Activator.CreateInstance(Type.GetType("Brarimex." & frmForm))
        ' Late-bound call on Object; it blocks until the opened form closes.
        f.ShowDialog()
    End Sub


End Class
