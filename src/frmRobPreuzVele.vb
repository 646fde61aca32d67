' A button click reads a fixed text file line by line, splitting each line into a 20-character
' field and the next 50-character field.
Imports System.IO

Public Class frmRobPreuzVele
    Dim strSQL As String

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim sInputRec As String
        Dim cRobnaKuca As String
        cRobnaKuca = "RobIrac"
        Dim SR As StreamReader = File.OpenText("C:\SLANJE\PROB.TXT")
        Do
            sInputRec = SR.ReadLine()
            Dim sData As String = Mid(sInputRec, 1, 20)
            ' Mid counts from 1, so this takes characters 21 to 70; shorter lines give shorter or
            ' empty text.
            Dim sKon As String = Mid(sInputRec, 21, 50)
        Loop Until SR.EndOfStream
        SR.Close()
        SR = Nothing
    End Sub

End Class
