' Loads the worksheet named Sheet1 from an Excel workbook in the current working directory into a
' DataTable, using the Jet OLE DB provider.
Imports System.Data
Imports System.Data.OleDb


Module modExcel
    Public Class ExcelDataBaseHelper
        Public Shared Function OpenFile(ByVal fileName As String) As Object
            ' The name is joined to the working directory, so a full path passed in would not
            ' resolve.
            Dim s As String = String.Format("{0}\{1}", System.IO.Directory.GetCurrentDirectory(), fileName)
            If (Not System.IO.File.Exists(s)) Then
                MessageBox.Show("File not found")
                Return Nothing
            Else
                Dim str2 As String = String.Format("Provider=Microsoft.Jet.OLEDB.4.0; data source={0}; Extended Properties=Excel 8.0;", s)
                Dim adapter As New OleDbDataAdapter("select * from [Sheet1$]", str2)
                Dim dataSet As New DataSet
                Dim strName As String = "excelData"
                ' Fill runs the query and stores the rows in a table named excelData, which is
                ' read straight back.
                adapter.Fill(dataSet, strName)
                Dim dataTable As DataTable = dataSet.Tables(strName)
                Return dataTable
            End If
        End Function
    End Class
End Module
