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
