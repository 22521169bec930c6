' Stand-in for Microsoft Excel, which this machine lacks: a class of the program under Excel's ProgId, nothing more.
<Runtime.InteropServices.ProgId("Excel.Application")> _
Public Class ExcelApplication
End Class
