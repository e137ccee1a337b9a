''' <summary>
''' Creates the main form through the application's own startup method and checks that it opens with
''' the top pane and its address bar visible.
''' </summary>
Public Class StartTests

    Public Sub MainFormIsCreatedByMyApplicationAndOpens()
        Dim app As B7.My.MyApplication = B7.My.MyProject.Application
        ' OnCreateMainForm is Protected, so it is called by reflection with NonPublic.
        GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).InvokeMember("OnCreateMainForm", _
            Reflection.BindingFlags.InvokeMethod Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, app, Nothing)
        ' OnCreateMainForm makes MainForm the My.Forms instance.
        Dim main As B7.frmMain = B7.My.MyProject.Forms.frmMain
        main.Show()
        Application.DoEvents()
        Check(main.Visible AndAlso main.IsHandleCreated, "the main form open")
        Check(main.brw1.Visible AndAlso main.add1.Visible, "the top pane and its address bar shown")
        main.Close()
    End Sub
End Class
