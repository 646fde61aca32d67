''' <summary>
''' Like CitajTabelu, but the values of the query go in as OleDb parameters (one "?" each, in
''' order) rather than into the SQL text, and the adapter is handed back instead of being put in
''' the shared myAdapter. A master-data form opened with F8 thus leaves the adapters of the
''' document form behind it untouched; it writes its rows back with the adapter it got.
''' </summary>
Module CitajTabeluParametri
    Public Function CitajTabeluP(ByVal MyTable As DataTable, ByVal strSql As String, ByVal ParamArray Vrednosti() As Object) As OleDb.OleDbDataAdapter
        Dim Adapter As New OleDb.OleDbDataAdapter(strSql, cnADONet1)
        For i As Integer = 0 To Vrednosti.Length - 1
            Adapter.SelectCommand.Parameters.Add(New OleDb.OleDbParameter("@p" & i, Vrednosti(i)))
        Next
        Dim Graditelj As New OleDb.OleDbCommandBuilder(Adapter)
        MyTable.Clear()
        Adapter.Fill(MyTable)
        Return Adapter
    End Function
    ''' <summary>
    ''' The RobParametri row of a document kind (Posao) into BrojRedovaW and RedW, as CitajTabelu
    ''' leaves them; RedW keeps its row when there is none.
    ''' </summary>
    Public Sub CitajRobParametre(ByVal Posao As String)
        Dim Tabela As New DataTable
        strSQL = "SELECT * FROM RobParametri WHERE Posao = ?"
        CitajTabeluP(Tabela, strSQL, Posao)
        BrojRedovaW = Tabela.Rows.Count
        If BrojRedovaW > 0 Then RedW = Tabela.Rows(0)
    End Sub
    ''' <summary>
    ''' The name for a code, as the *Cit look-ups show it ("Ne postoji !!!" when there is none),
    ''' but without touching their globals (tax rates, account flags) that a document form behind
    ''' an F8 form still holds for the line being entered.
    ''' </summary>
    Public Function NazivSifre(ByVal strSql As String, ByVal ParamArray Vrednosti() As Object) As String
        Dim myTableN As New DataTable
        CitajTabeluP(myTableN, strSql, Vrednosti)
        If myTableN.Rows.Count = 0 Then Return "Ne postoji !!!"
        Return myTableN.Rows(0).Item(0).ToString
    End Function
    ''' <summary>
    ''' Day, month and year boxes into a date; a two-digit year counts from 2000, as vlngGODINA
    ''' does. False, with the date left as it was, when the boxes hold no real day.
    ''' </summary>
    Public Function DatumIzPolja(ByVal Dan As TextBox, ByVal Mesec As TextBox, ByVal God As TextBox, ByRef Rezultat As Date) As Boolean
        Dim Godina As Integer = CInt(Val(God.Text))
        If Godina < 100 Then Godina = Godina + 2000
        If Val(Mesec.Text) < 1 Or Val(Mesec.Text) > 12 Or Godina < 1900 Or Godina > 9999 Then Return False
        If Val(Dan.Text) < 1 Or Val(Dan.Text) > Date.DaysInMonth(Godina, CInt(Val(Mesec.Text))) Then Return False
        Rezultat = New Date(Godina, CInt(Val(Mesec.Text)), CInt(Val(Dan.Text)))
        Return True
    End Function
End Module
