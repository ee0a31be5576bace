Imports System.IO
Imports System.Threading
Imports Xunit

Public Class Form1Tests

    ''' <summary>Runs Form1.Main on an STA thread, as the program starts, and waits for its window.</summary>
    Private Shared Function Start(ByRef main As Thread) As Form
        ' Main runs on its own thread because it blocks in the message loop until the window
        ' closes. IsBackground keeps a stuck loop from holding the test process open.
        main = New Thread(AddressOf Program05.Form1.Main)
        main.SetApartmentState(ApartmentState.STA)
        main.IsBackground = True
        main.Start()
        ' Polls up to 300 times at 100 ms, about 30 seconds in all. It waits for the handle
        ' because Invoke needs one.
        For i As Integer = 1 To 300
            For Each f As Form In Application.OpenForms
                If TypeOf f Is Program05.Form1 AndAlso f.IsHandleCreated AndAlso f.Visible Then Return f
            Next
            Thread.Sleep(100)
        Next
        Throw New TimeoutException("Form1.Main showed no window")
    End Function

    Private Shared Sub Press(form As Form, name As String)
        ' Index 0 throws if no control has this name, even in nested containers.
        Dim button = CType(form.Controls.Find(name, True)(0), Button)
        ' Invoke runs the click on the thread that created the form.
        form.Invoke(New Action(AddressOf button.PerformClick))
    End Sub

    <Fact>
    Public Sub StartShowsTheWindowAndCloseEndsIt()
        Dim main As Thread = Nothing
        Dim form = Start(main)
        Assert.Equal("Step4　スリッププリンタの印刷", CStr(form.Invoke(New Func(Of String)(Function() form.Text))))

        Press(form, "cmdClose")
        ' Join returns False if the loop still runs after 10 seconds.
        Assert.True(main.Join(10000), "終了 did not end the message loop")
    End Sub

    ''' <summary>Needs the slip printer stand-in (stubs/slip-printer.sh), which prints to /tmp/slip.ps.</summary>
    <Fact>
    Public Sub PrintPutsOneSlipPageIntoThePrinter()
        Const slip As String = "/tmp/slip.ps"
        ' Deleting first ensures any text read comes from this run.
        File.Delete(slip)
        Dim main As Thread = Nothing
        Dim form = Start(main)

        Press(form, "cmdPrint")
        Dim text As String = ""
        ' Rereads until the end marker appears, because the file may be read while still partly
        ' written.
        For i As Integer = 1 To 300
            If File.Exists(slip) Then text = File.ReadAllText(slip)
            If text.Contains("%%EOF") Then Exit For
            Thread.Sleep(100)
        Next
        Press(form, "cmdClose")
        main.Join(10000)

        ' The vbLf stops a count such as 10 from matching.
        Assert.Contains("%%Pages: 1" & vbLf, text)
        ' A page with no text drawn on it carries no font.
        Assert.Contains("%%BeginResource: font", text)
    End Sub

End Class
