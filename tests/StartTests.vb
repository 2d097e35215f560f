' The start: My.Application makes the form MySQLConnection its main form.
Public Class StartTests

    Private Class Start
        Inherits TestMySql.My.MyApplication

        Function CreatedMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Public Sub TheMainFormIsTheConnectionWindow()
        Using form As Form = New Start().CreatedMainForm()
            Assert.IsType(Of TestMySql.MySQLConnection)(form)
        End Using
    End Sub
End Class
