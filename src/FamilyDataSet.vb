Partial Class FamilyDataSet

End Class
