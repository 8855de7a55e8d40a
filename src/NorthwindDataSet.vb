Partial Class NorthwindDataSet
End Class
