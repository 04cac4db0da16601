Partial Class DsKirikaeMessage
End Class
