''' <summary>
''' Loads a spreadsheet or CSV file into a grid so that its rows can be passed on to a compose form.
''' Browse opens an OLE DB connection to the chosen file, fills the sheet combo with the file's
''' table names and then closes the connection. OK keeps that stored connection and fills a DataSet
''' from the chosen sheet, so Browse has to run before OK. Send opens the compose form only when the
''' grid has rows, and every message goes through the modal alert form.
''' </summary>
Public Class frmSendFromExcel
    Private DtSet As DataSet
    Private MyCommand As System.Data.OleDb.OleDbDataAdapter
    Private MyConnection As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' Holds the path that Browse picked, which the connection string is built from.
    ''' </summary>
    Dim str As String
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Try
            With OpenFileDialog1
                .Title = "Browse For Files to Upload"
                .Filter = "Excel(*.xls)|*.xls|Excel2007(*.xlsx)|*.xlsx|CSV(*.CSV)|*.CSV"
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    str = .FileName
                    ' HDR=YES makes the first sheet row a header, so it never shows as a data row.
                    ' IMEX=1 reads mixed-type columns as text. Each file type names its own format;
                    ' a CSV file is read as a table of its folder.
                    Dim strSource As String = str
                    ' Excel 8.0 is the format for .xls files; the extension checks use ToLower, so
                    ' "Book.XLSX" also gets the 12.0 Xml format.
                    Dim strFormat As String = "Excel 8.0"
                    If str.ToLower.EndsWith(".xlsx") Then strFormat = "Excel 12.0 Xml"
                    ' For "C:\data\list.csv" the data source becomes "C:\data", and the text
                    ' driver then treats the folder's files as its tables.
                    If str.ToLower.EndsWith(".csv") Then
                        strSource = IO.Path.GetDirectoryName(str)
                        strFormat = "text;FMT=Delimited"
                    End If
                    MyConnection = New System.Data.OleDb.OleDbConnection("provider=Microsoft.ACE.OLEDB.12.0; data source='" & (strSource) & " '; Extended Properties=""" & strFormat & ";HDR=YES;IMEX=1;""")
                    MyConnection.Open()
                    ' Each schema row's TABLE_NAME is a sheet, or a table of the CSV folder, and
                    ' it becomes one combo item.
                    Dim myschema As DataTable = MyConnection.GetOleDbSchemaTable(Data.OleDb.OleDbSchemaGuid.Tables, Nothing)
                    If myschema.Rows.Count > 0 Then
                        If cmbsheet.Items.Count > 0 Then
                            cmbsheet.Items.Clear()
                        End If
                        cmbsheet.Text = "Select Sheet"
                    End If
                    For i = 0 To myschema.Rows.Count - 1

                        Me.cmbsheet.Items.Add(myschema.Rows(i)("TABLE_NAME"))
                    Next
                    If cmbsheet.Items.Count > 0 Then
                        ShowMessage("File Uploaded Successfully." & vbCrLf & " Select Sheet To Continue")
                    Else
                        ShowMessage("Unable To Upload The Selected File ")
                    End If

                End If
            End With
        Catch ex As Exception
            ShowMessage(ex.ToString)
        Finally
            ' The sheet list is read; OK's Fill opens the connection again when it needs it.
            If MyConnection IsNot Nothing Then MyConnection.Close()
        End Try
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            If cmbsheet.Items.Count <> 0 Then
                If cmbsheet.SelectedIndex <> -1 Then
                    Me.Cursor = Cursors.WaitCursor
                    ' The sheet name is bracketed because names such as "Sheet1$" contain a dollar
                    ' sign. Fill opens the connection that Browse closed and uses it for this
                    ' query.
                    MyCommand = New System.Data.OleDb.OleDbDataAdapter("select * from [" & cmbsheet.SelectedItem.ToString() & "]", MyConnection)
                    ' Maps the default "Table" to EXCELDATA, which later becomes the grid's
                    ' DataMember.
                    MyCommand.TableMappings.Add("Table", "EXCELDATA")
                    DtSet = New System.Data.DataSet
                    MyCommand.Fill(DtSet)
                    ' Columns are renamed by letter starting from Asc("A") = 65, so three columns
                    ' become A, B and C, and a 27th column would be named "[".
                    Dim colLetter As Byte = Asc("A")
                    For i = 0 To DtSet.Tables(0).Columns.Count - 1
                        DtSet.Tables(0).Columns(i).ColumnName = Chr(colLetter)
                        colLetter += 1
                    Next
                    DataGridView1.DataSource = DtSet
                    DataGridView1.DataMember = DtSet.Tables(0).TableName
                    DataGridView1.Refresh()
                    ' The loop follows the DataTable's rows, so row headers read 1, 2, 3… and grid
                    ' row 0 shows "1".
                    For i = 0 To DtSet.Tables(0).Rows.Count - 1
                        DataGridView1.Rows(i).HeaderCell.Value = (i + 1).ToString
                        DataGridView1.Rows(i).HeaderCell.ToolTipText = (i + 1).ToString
                    Next
                    DataGridView1.Refresh()
                    MyCommand.Dispose()
                    MyCommand = Nothing
                    MyConnection.Close()
                    Me.Cursor = Cursors.Default
                Else

                    ShowMessage("Select Sheet")
                End If
            Else
                ShowMessage("Browse to select Excel Worksheet")
            End If
        Catch ex As Exception
            ShowMessage(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        Try
            ' One is subtracted from the grid's row count, so the grid needs at least two rows
            ' before the compose form opens.
            If (DataGridView1.Rows.Count - 1) > 0 Then
                frmComposeExcel.Show()
            Else
                ShowMessage("No data available,Select Sheet")
            End If
        Catch ex As System.ComponentModel.Win32Exception
            ShowMessage(ex.GetBaseException.Message)
        Catch ex As Exception
            ShowMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the alert form modally with only the Ok button. It is closed and disposed afterwards,
    ''' so the next call gets a new default instance.
    ''' </summary>
    Private Sub ShowMessage(ByVal str As String)
        With frmValreRiaAlert
            .rchAlert.Text = str
            .btnOk.Text = "Ok"
            .btnCancel.Visible = False
            .ShowDialog()
            .Close()
            .Dispose()
        End With
    End Sub
    ''' <summary>
    ''' This closes the compose form, not this form.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        frmComposeExcel.Close()
    End Sub
    Private Sub frmSendFromExcel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The English option is selected each time the form loads.
        rbEnglish.Checked = True
    End Sub
End Class
