Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit
Imports ErrMsgMaker

''' <summary>
''' Each test fills in Form1, clicks its Show button and checks the dialog that opens. The click
''' blocks until that dialog closes, so ShowAndRead uses a Windows Forms timer, whose ticks run in
''' the dialog's message loop, to read the dialog's title, message, button captions and icon and
''' then dismiss it.
''' </summary>
Public Class ShowTests
    ' Clicks Show on a shown Form1 and reads the message box that opens, then closes it by its last button.
    Private Shared Function ShowAndRead(form As Form1) As (Title As String, Message As String, Buttons As String(), Icon As Icon)
        Dim seen As (Title As String, Message As String, Buttons As String(), Icon As Icon) = Nothing
        ' Ticks every 100 ms until a dialog turns up; a Windows Forms timer runs its handler on
        ' the UI thread, so it can touch the dialog's controls.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                ' Any open form other than Form1 counts as the dialog; until one exists, the tick
                ' just returns.
                Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form)
                If dialog Is Nothing Then Return
                timer.Stop()
                Dim buttons = dialog.Controls.OfType(Of Button)().ToArray()
                ' The message and icon are read from non-public members by reflection.
                seen = (dialog.Text,
                        dialog.GetType().GetProperty("UIAMessage", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog),
                        buttons.Select(Function(b) b.Text).ToArray(),
                        dialog.GetType().GetField("icon_image", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog))
                ' Closing the dialog lets the blocked PerformClick below return.
                buttons.Last().PerformClick()
            End Sub
        timer.Start()
        form.Button1.PerformClick()
        timer.Dispose()
        Return seen
    End Function

    Private Shared Function ShownForm1() As Form1
        ' The Using in each test disposes this default instance, so the next access builds a new
        ' Form1.
        Dim form = Global.ErrMsgMaker.My.MyProject.Forms.Form1
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub ShowOpensTheComposedMessageBox()
        Using form = ShownForm1()
            form.titlebox.Text = "Disk Full"
            form.messagebox.Text = "Nothing fits"
            form.buttonstyle.SelectedItem = "Yes No"
            form.icon.SelectedItem = "Warning"
            Dim seen = ShowAndRead(form)
            Assert.Equal("Disk Full", seen.Title)
            Assert.Equal("Nothing fits", seen.Message)
            Assert.Equal({"Yes", "No"}, seen.Buttons)
            Assert.Same(SystemIcons.Warning, seen.Icon)
        End Using
    End Sub

    <Fact>
    Public Sub EmptyDropDownsGiveAPlainOkBox()
        Using form = ShownForm1()
            Dim seen = ShowAndRead(form)
            Assert.Equal({"OK"}, seen.Buttons)
            Assert.Null(seen.Icon)
        End Using
    End Sub

    <Fact>
    Public Sub EachButtonStyleGivesItsOwnButtons()
        Dim expected As New Dictionary(Of String, String()) From {
            {"OK", {"OK"}}, {"OK Cancel", {"OK", "Cancel"}}, {"Cancel Retry", {"Retry", "Cancel"}}, {"Yes No", {"Yes", "No"}}}
        Using form = ShownForm1()
            For Each style In expected
                form.buttonstyle.SelectedItem = style.Key
                Assert.Equal(style.Value, ShowAndRead(form).Buttons)
            Next
        End Using
    End Sub
End Class
