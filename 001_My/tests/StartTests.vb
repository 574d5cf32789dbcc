Imports System.Windows.Forms
Imports Xunit

Public Class StartTests

    Private Class StartedApplication
        Inherits Global.My.MyApplication

        Function CreatedMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Sub StartOpensForm1()
        Assert.IsType(Of Form1)(New StartedApplication().CreatedMainForm())
    End Sub

End Class
