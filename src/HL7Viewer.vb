Imports EHL7Interface

Public Class HL7Viewer
    Dim MyHL7UserInterface As eUtilities
    Dim _filetoOpen As String
    Public Sub New(ByVal FileToOpen As String)
        MyBase.New()
        InitializeComponent()
        _filetoOpen = FileToOpen
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            If String.IsNullOrEmpty(_filetoOpen) Then
                MessageBox.Show("No HL7 File available", "File unavailable", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                Dim MyHL7Object As New EHL7.HL7Vendors
                GetGlobalVendor(MyHL7Object)
                Dim FileText As String = My.Computer.FileSystem.ReadAllText(_filetoOpen)
                ' File lines are turned into segments by swapping each newline for the vendor's
                ' segment delimiter.
                FileText = Replace(FileText, Environment.NewLine, MyHL7Object.SegmentDelimiter)
                MyHL7UserInterface = New EHL7Interface.eUtilities
                With MyHL7UserInterface
                    ' Without a default vendor the file is not shown; the configuration window
                    ' opens instead and the button must be pressed again.
                    If .SetupComplete Then    'Check if a default HL7 vendor has been set up yet
                        .ShowSegments(FileText, "MSH")   'Display the main window
                    Else
                        .ShowConfiguration()      'No default has been set up yet, show the vendor config window
                    End If
                End With
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' ByRef is needed because the caller's variable is replaced with the registered vendor object,
    ''' discarding the instance passed in.
    ''' </summary>
    Private Shared Sub GetGlobalVendor(ByRef GlobalVendorObject As EHL7.HL7Vendors)
        'Get the Vendor ID using the Version and the Vendor Name (MUST BE SPECIFIED)
        GlobalVendorObject = MPLicense.MPLicense.CheckHL7Registration
        ' This vendor name and version must match a vendor registered in the HL7 setup.
        Dim GlobalCurrentVendor As String = GlobalVendorObject.GetVendorID("BPA_HL7_MedicalObjects", "2.3")
        'Open the Vendor object, up to this point it has just been a variant not created 
        GlobalVendorObject.OpenVendor(GlobalCurrentVendor)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        OpenTheVendorManager()
    End Sub

    Private Sub OpenTheVendorManager()
        Try
            Dim MyHL7Object As New EHL7.HL7Vendors
            GetGlobalVendor(MyHL7Object)

            MyHL7UserInterface = New EHL7Interface.eUtilities
            MyHL7UserInterface.ShowVendors()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try

    End Sub

End Class
