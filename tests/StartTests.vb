Imports System.Windows.Forms
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the application through a fresh MyApplication and, from a timer tick on the UI thread,
''' closes the main form once it is visible. It then checks that Run returns with that form
''' disposed. Test parallelization is off for the whole assembly, which keeps UI tests from
''' overlapping.
''' </summary>
Public Class StartTests
    ' Runs the program as the compiler's Sub Main does, closes its main form and sees Run return.
    <Fact>
    Public Sub RunOpensForm1AndEndsWhenItCloses()
        Dim app As New Global.ErrMsgMaker.My.MyApplication()
        Dim main As Form = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                If app.ApplicationContext.MainForm Is Nothing OrElse Not app.ApplicationContext.MainForm.Visible Then Return
                timer.Stop()
                main = app.ApplicationContext.MainForm
                main.Close()
            End Sub
        timer.Start()
        ' Blocks until the main form closes.
        app.Run(New String() {})
        timer.Dispose()
        Assert.IsType(Of Global.ErrMsgMaker.Form1)(main)
        Assert.Equal("Error Message Generator", main.Text)
        Assert.True(main.IsDisposed)
    End Sub
End Class
