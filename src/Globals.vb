' Launches Excel through late-bound COM and returns the application and a new blank workbook
' through ByRef arguments.
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop
Module Globals
    Public Sub AppExcelCreate(ByRef oExcel As Object, ByRef oBook As Object, ByRef oSheet As Object)
        'Start a new workbook in Excel.
        oExcel = CreateObject("Excel.Application")
        oBook = oExcel.Workbooks.Add
    End Sub

End Module
