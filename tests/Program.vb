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

    Public Function OpenMain() As frm_main
        Start().Button1.PerformClick()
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
