' Stand-in for the HL7 toolkit's user interface (EHL7Interface). Its three windows are plain
' forms: the segments of a message, the vendor configuration and the vendor list.
Namespace EHL7Interface

    Public Class eUtilities

        ''' <summary>
        ''' True once a default vendor is defined in the toolkit's vendor definitions.
        ''' </summary>
        Public ReadOnly Property SetupComplete As Boolean
            Get
                Return EHL7.HL7Vendors.ReadDefinitions().Count > 0
            End Get
        End Property

        ''' <summary>
        ''' Shows each segment of the message on its own line, from the first one named
        ''' startSegment on.
        ''' </summary>
        Public Sub ShowSegments(hl7Text As String, startSegment As String)
            Dim segments As String() = hl7Text.Split(New String() {vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim start As Integer = Math.Max(0, Array.FindIndex(segments, Function(s) s.StartsWith(startSegment)))
            ShowList("HL7 Segments", segments.Skip(start))
        End Sub

        Public Sub ShowConfiguration()
            ShowList("HL7 Vendor Configuration", {"No default HL7 vendor has been set up."})
        End Sub

        Public Sub ShowVendors()
            ShowList("HL7 Vendors", EHL7.HL7Vendors.ReadDefinitions().Select(Function(v) String.Join(" ", v)))
        End Sub

        Private Shared Sub ShowList(title As String, lines As IEnumerable(Of String))
            Using form As New Form With {.Text = title, .Width = 600, .Height = 400}
                Dim list As New ListBox With {.Dock = DockStyle.Fill}
                list.Items.AddRange(lines.Cast(Of Object).ToArray())
                form.Controls.Add(list)
                form.ShowDialog()
            End Using
        End Sub

    End Class

End Namespace
