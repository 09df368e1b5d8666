Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' One class: WinForms tests under Mono must run one at a time.
Public Class InterfaceTestTests

    <Fact>
    Public Sub StartOpensMainFormAndEndsWhenItCloses()
        Dim seen As Form = Nothing
        ' Idle fires once the entry point's message loop is running, so the first open form is
        ' captured and closed there; the null check makes later Idle events do nothing.
        Dim onIdle As EventHandler = Sub()
                                         If seen Is Nothing AndAlso Application.OpenForms.Count > 0 Then
                                             seen = Application.OpenForms(0)
                                             seen.Close()
                                         End If
                                     End Sub
        AddHandler Application.Idle, onIdle
        Try
            ' The entry point takes one string array, so an empty one is wrapped in the Object
            ' array; the call returns only when its message loop ends after the form closes.
            GetType(ProjetTest.InterfaceTest).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})
        Finally
            ' Removing the handler keeps it from firing during later tests in the same process.
            RemoveHandler Application.Idle, onIdle
        End Try
        Assert.IsType(Of ProjetTest.InterfaceTest)(seen)
        Assert.Equal("Premier programme", seen.Text)
    End Sub

    <Fact>
    Public Sub LeftClickTogglesBonjour()
        Using form As New ProjetTest.InterfaceTest()
            form.Show()
            Dim button As Button = CType(form.Controls("btnTest"), Button)
            Dim label As Control = form.Controls("lblMessage")
            ' Two clicks must alternate the label between the greeting and the empty string.
            button.PerformClick()
            Assert.Equal("Bonjour !", label.Text)
            button.PerformClick()
            Assert.Equal("", label.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RightClickShowsHelpOnlyAndMiddleClickDoesNothing()
        Using form As New ProjetTest.InterfaceTest()
            form.Show()
            Dim button As Control = form.Controls("btnTest")
            Dim label As Control = form.Controls("lblMessage")
            Dim helpShown As Integer = 0
            ' A modal form's own loop still pumps messages, so each 200 ms tick closes the first
            ' open form other than the test form and counts it.
            Using timer As New Timer() With {.Interval = 200}
                AddHandler timer.Tick, Sub()
                                           For Each open As Form In Application.OpenForms
                                               If open IsNot form Then helpShown += 1 : open.Close() : Exit For
                                           Next
                                       End Sub
                timer.Start()
                ' OnMouseDown is protected, so reflection raises the press directly without a real
                ' mouse.
                Dim onMouseDown As MethodInfo = GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance)
                onMouseDown.Invoke(button, New Object() {New MouseEventArgs(MouseButtons.Right, 1, 10, 10, 0)})
                Assert.Equal(1, helpShown)
                Assert.Equal("", label.Text)
                onMouseDown.Invoke(button, New Object() {New MouseEventArgs(MouseButtons.Middle, 1, 10, 10, 0)})
                ' DoEvents lets any tick pending after the middle press run before the count is
                ' checked again.
                Application.DoEvents()
                Assert.Equal(1, helpShown)
                Assert.Equal("", label.Text)
            End Using
        End Using
    End Sub
End Class
