Partial Public Class rptTandoku
    Inherits DataDynamics.ActiveReports.ActiveReport3

End Class
