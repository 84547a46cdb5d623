Partial Class DataToolstripDataSet
End Class
