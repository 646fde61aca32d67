Partial Class DataSetOdjava
End Class
