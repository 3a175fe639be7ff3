Partial Class CaveDataSet
End Class
