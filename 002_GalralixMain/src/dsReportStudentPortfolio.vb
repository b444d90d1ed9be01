Partial Class dsReportStudentPortfolio
Partial Public Class dsReportStudentPortfolioDataTable
End Class

End Class
