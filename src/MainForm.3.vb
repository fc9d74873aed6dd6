Imports excel = Microsoft.Office.Interop.Excel

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

End Class
