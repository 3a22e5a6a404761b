Imports System.IO

''' <summary>
''' Starts the program as a user does: a fresh copy of the shipped Wasim.mdb beside it, the start
''' window, OK, and the main window.
''' </summary>
Friend Module Program
    Public ReadOnly Property Forms() As CALTEVO.My.MyProject.MyForms
        Get
            Return CALTEVO.My.MyProject.Forms
        End Get
    End Property

    Public ReadOnly Property Database() As String
        Get
            Return Path.Combine(Application.StartupPath, "Wasim.mdb")
        End Get
    End Property

    Public Function Start() As frm_start
        Forms.frm_main = Nothing
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Shipped", "Wasim.mdb"), Database, True)
        Forms.frm_start.Show()
        Return Forms.frm_start
    End Function

    ''' <summary>
    ''' The main window, on the shipped Wasim.mdb changed first by the SQL given.
    ''' </summary>
    Public Function OpenMain(Optional ByVal sql As String = Nothing) As frm_main
        Dim start = Program.Start()
        If sql IsNot Nothing Then Query(sql)
        start.Button1.PerformClick()
        Application.DoEvents()
        Return Forms.frm_main
    End Function
End Module

Friend Module User
    ''' <summary>
    ''' Goes to the tab that holds a control, as a user must before clicking it.
    ''' </summary>
    Public Function Find(Of T As Control)(ByVal control As T) As T
        Dim parent As Control = control.Parent
        While parent IsNot Nothing
            If TypeOf parent Is TabPage Then CType(parent.Parent, TabControl).SelectedTab = CType(parent, TabPage)
            parent = parent.Parent
        End While
        Return control
    End Function

    Public Sub Press(ByVal button As Button)
        Find(button).PerformClick()
    End Sub

    Public Sub Press(ByVal button As ToolStripItem)
        Find(button.Owner)
        button.PerformClick()
    End Sub

    ''' <summary>
    ''' Does what a user does, answering the boxes and file dialogs it opens as Dialogs does, and
    ''' gives what they showed.
    ''' </summary>
    Public Function ShownBy(ByVal action As Action, ByVal ParamArray answers() As String) As List(Of String)
        Using boxes As New Dialogs(answers)
            action()
            Return boxes.Shown
        End Using
    End Function

    ''' <summary>
    ''' Types keys into a box as a user does: its KeyPress handlers run first, and a key they do not
    ''' block reaches the text (a backspace takes the last character off).
    ''' </summary>
    Public Function Typed(ByVal box As Control, ByVal keys As String) As String
        For Each key In keys
            Dim press As New KeyPressEventArgs(key)
            GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {press})
            If Not press.Handled Then box.Text = If(key = ControlChars.Back, box.Text.Remove(box.Text.Length - 1), box.Text & key)
        Next
        Return box.Text
    End Function

    ''' <summary>
    ''' Writes an .xlsx in a folder of the tests, one array a row, and gives its path.
    ''' </summary>
    Public Function Workbook(ByVal name As String, ByVal ParamArray rows()() As Object) As String
        Dim file As String = Folder(name)
        Using book As New ClosedXML.Excel.XLWorkbook()
            Dim sheet = book.AddWorksheet("Sheet1")
            For row = 0 To rows.Length - 1
                For column = 0 To rows(row).Length - 1
                    If rows(row)(column) IsNot Nothing Then sheet.Cell(row + 1, column + 1).Value = ClosedXML.Excel.XLCellValue.FromObject(rows(row)(column))
                Next
            Next
            book.SaveAs(file)
        End Using
        Return file
    End Function

    ''' <summary>
    ''' The cells of the first sheet of an .xlsx, row by row up to the last used row and column:
    ''' Nothing when empty, a Double for a number.
    ''' </summary>
    Public Function Sheet(ByVal file As String) As Object()()
        Using book As New ClosedXML.Excel.XLWorkbook(file)
            Dim used = book.Worksheet(1).RangeUsed(ClosedXML.Excel.XLCellsUsedOptions.Contents)
            Return Enumerable.Range(1, used.LastRow().RowNumber()).Select(Function(row) Enumerable.Range(1, used.LastColumn().ColumnNumber()).Select(Function(column)
                Dim value = book.Worksheet(1).Cell(row, column).Value
                Return If(value.IsBlank, Nothing, If(value.IsNumber, CObj(value.GetNumber()), value.ToString()))
            End Function).ToArray()).ToArray()
        End Using
    End Function

    ''' <summary>
    ''' A path in a folder of the tests, with no file there yet.
    ''' </summary>
    Public Function Folder(ByVal name As String) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), "caltevo-tests", name)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        IO.File.Delete(file)
        Return file
    End Function

    ''' <summary>
    ''' The cells of a grid, row by row.
    ''' </summary>
    Public Function Cells(ByVal grid As DataGridView) As Object()()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(row) row.Cells.Cast(Of DataGridViewCell).Select(Function(cell) cell.Value).ToArray()).ToArray()
    End Function

    ''' <summary>
    ''' Moves a slider as a user does, so that its Scroll handler runs.
    ''' </summary>
    Public Sub Slide(ByVal bar As ScrollBar, ByVal value As Integer)
        bar.Value = value
        GetType(ScrollBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(bar, {New ScrollEventArgs(ScrollEventType.ThumbPosition, value)})
    End Sub

    ''' <summary>
    ''' The rows that Wasim.mdb beside the program holds for a query.
    ''' </summary>
    Public Function Query(ByVal sql As String) As DataRowCollection
        Using connection As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Database)
            Dim table As New DataTable()
            Call New Mono.Data.Sqlite.SqliteDataAdapter(sql, connection).Fill(table)
            Return table.Rows
        End Using
    End Function
End Module
