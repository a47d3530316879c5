Partial Class emailDataSet
End Class
