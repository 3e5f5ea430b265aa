Partial Class ASPostageDataSet


End Class
