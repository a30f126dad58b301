Partial Class knumsDataSet
End Class
