Public Class StartTests

    ''' <summary>
    ''' Opens the form the way the program's own start does and reads what it made.
    ''' </summary>
    Private Class StartProbe
        Inherits Ultimate_USB_Tool.My.MyApplication

        Function CreateMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Sub Start_OpensMainAndLoadsIt()
        Dim form = DirectCast(New StartProbe().CreateMainForm(), main)
        Try
            form.Show()
            Assert.False(form.pleasewaitgrp.Visible)
            Assert.False(form.aboutusgrp.Visible)
        Finally
            form.Close()
        End Try
    End Sub

End Class
