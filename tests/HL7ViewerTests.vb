Imports System.Windows.Forms

Public Class HL7ViewerTests

    ''' <summary>
    ''' Clicks the viewer's button with the given text and closes the message box it shows,
    ''' returning that box's caption and text.
    ''' </summary>
    Private Shared Function ClickAndReadMessageBox(viewer As Form, buttonText As String) As String()
        ' PerformClick blocks while the modal box is open. The Windows Forms timer still ticks
        ' inside that box's message loop, so the handler can read the box and close it.
        Dim shown As String() = Nothing
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       ' Copied to a list first, because closing a form changes
                                       ' Application.OpenForms while it is being walked.
                                       For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                                           ' The first open form other than the viewer is taken as
                                           ' the box; once shown is set, later ticks do nothing.
                                           If open IsNot viewer AndAlso shown Is Nothing Then
                                               ' The text comes from the non-public msgbox_text
                                               ' field by reflection; on a form without that field,
                                               ' the text is Nothing.
                                               Dim textField = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                                               shown = {open.Text, CStr(textField?.GetValue(open))}
                                               open.Close()
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            viewer.Show()
            viewer.Controls.OfType(Of Button).Single(Function(b) b.Text = buttonText).PerformClick()
            timer.Stop()
        End Using
        viewer.Close()
        Return shown
    End Function

    <Fact>
    Public Sub ViewingAFileEndsAtTheRefusedLicence()
        Dim file As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(file, "MSH|^~\&|myPractice" & Environment.NewLine & "PID|1")
        ' The temporary file holds a two-segment message, with MSH first and PID second.
        Dim shown As String() = ClickAndReadMessageBox(New HL7Viewer(file), "View HL7 Message")
        Assert.Equal("Error", shown(0))
        ' Expects an Error box whose text starts with the null-reference message.
        Assert.StartsWith("Object reference not set to an instance of an object", shown(1))
    End Sub

    <Fact>
    Public Sub ViewingWithoutAFileWarns()
        Dim shown As String() = ClickAndReadMessageBox(New HL7Viewer(""), "View HL7 Message")
        ' With an empty path, the viewer shows this warning box.
        Assert.Equal({"File unavailable", "No HL7 File available"}, shown)
    End Sub

    <Fact>
    Public Sub VendorDefinitionEndsAtTheRefusedLicence()
        Dim shown As String() = ClickAndReadMessageBox(New HL7Viewer(""), "Vendor Definition File")
        Assert.Equal("Error", shown(0))
    End Sub

End Class
