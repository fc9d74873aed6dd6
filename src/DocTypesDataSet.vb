Partial Class DocTypesDataSet
End Class
