Partial Class DSDoc
End Class
