Imports Xunit

Public Class Tests

    ''' <summary>
    ''' Started exposes the protected OnCreateMainForm so a test can read the MainForm it assigns
    ''' without calling Run.
    ''' </summary>
    Private Class Started
        Inherits Global.My.MyApplication

        Function CreatedForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Sub StartOpensMainWithTheList()
        Dim form = New Started().CreatedForm()
        Assert.IsType(Of Main)(form)
        ' Assert.Single fails unless the form holds exactly one control, and the cast fails unless
        ' that control is an AeroListView.
        Assert.Equal(DockStyle.Fill, DirectCast(Assert.Single(form.Controls), AeroListView).Dock)
    End Sub

    <Fact>
    Sub ListKeepsFullRowSelectWhenItsHandleIsRecreated()
        Using form As New Form
            Dim list As New AeroListView
            form.Controls.Add(list)
            form.Show()
            Dim first = list.Handle
            ' Changing BorderStyle recreates the native handle, which the NotEqual check confirms
            ' before FullRowSelect is checked afterwards.
            list.BorderStyle = BorderStyle.None
            Assert.NotEqual(first, list.Handle)
            Assert.True(list.FullRowSelect)
        End Using
    End Sub

End Class
