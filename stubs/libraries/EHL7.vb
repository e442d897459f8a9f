' Stand-in for the HL7 toolkit (EHL7) that the host program ships. A small working replacement:
' vendor definitions come from HL7Vendors.txt beside this assembly, and a message builds real HL7
' text from the segments and fields that are set.
Namespace EHL7

    Public Class HL7Vendors

        Private _vendorID As String = ""

        Public Property LastError As String = ""

        Public Property SegmentDelimiter As String = vbCr

        ''' <summary>
        ''' The vendor's id for a name and version, or "" (with LastError set) when none is defined.
        ''' </summary>
        Public Function GetVendorID(vendorName As String, version As String) As String
            For Each vendor As String() In ReadDefinitions()
                If vendor(1) = vendorName AndAlso vendor(2) = version Then Return vendor(0)
            Next
            LastError = String.Format("No vendor {0} version {1} is defined", vendorName, version)
            Return ""
        End Function

        ''' <summary>
        ''' Opens the vendor with this id; False, with LastError set, when there is none.
        ''' </summary>
        Public Function OpenVendor(vendorID As String) As Boolean
            For Each vendor As String() In ReadDefinitions()
                If vendor(0) = vendorID Then
                    _vendorID = vendorID
                    SegmentDelimiter = If(vendor(3) = "LF", vbLf, vbCr)
                    Return True
                End If
            Next
            LastError = String.Format("Vendor id '{0}' is not defined", vendorID)
            Return False
        End Function

        Friend ReadOnly Property IsOpen As Boolean
            Get
                Return _vendorID <> ""
            End Get
        End Property

        Friend Shared Function ReadDefinitions() As List(Of String())
            Dim file As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(HL7Vendors).Assembly.Location), "HL7Vendors.txt")
            Dim definitions As New List(Of String())
            If Not IO.File.Exists(file) Then Return definitions
            For Each line As String In IO.File.ReadAllLines(file)
                If line.Trim() <> "" AndAlso Not line.StartsWith("#") Then definitions.Add(line.Split("|"c))
            Next
            Return definitions
        End Function

    End Class

    Public Class EHL7Message

        Private Class Segment
            Public Name As String
            Public Fields As New SortedDictionary(Of Integer, SortedDictionary(Of Integer, String))
        End Class

        Private ReadOnly _segments As New List(Of Segment)
        Private _vendor As HL7Vendors

        Public Sub CreateMessage(vendor As HL7Vendors)
            CreateMessage(vendor, True)
        End Sub

        ''' <summary>
        ''' Starts a message for an opened vendor with its MSH segment, whose field separator and
        ''' encoding characters are set to "|" and "^~\&amp;".
        ''' </summary>
        Public Sub CreateMessage(vendor As HL7Vendors, validate As Boolean)
            If vendor Is Nothing OrElse Not vendor.IsOpen Then Throw New InvalidOperationException("The vendor is not open")
            _vendor = vendor
            _segments.Clear()
            Dim msh As New Segment With {.Name = "MSH"}
            _segments.Add(msh)
            SetFieldValue("|", msh, 1, 1)
            SetFieldValue("^~\&", msh, 2, 1)
        End Sub

        Public ReadOnly Property MSHObject As Object
            Get
                Return _segments.FirstOrDefault(Function(s) s.Name = "MSH")
            End Get
        End Property

        Public Function AddSegmentAfter(afterSegment As Object, segmentName As String) As Object
            Return AddSegmentAfter(afterSegment, segmentName, True)
        End Function

        Public Function AddSegmentAfter(afterSegment As Object, segmentName As String, validate As Boolean) As Object
            Dim index As Integer = _segments.IndexOf(TryCast(afterSegment, Segment))
            If index < 0 Then Throw New ArgumentException("The segment to add after is not in this message")
            Dim added As New Segment With {.Name = segmentName}
            _segments.Insert(index + 1, added)
            Return added
        End Function

        ''' <summary>
        ''' Sets one component of a field. The value is written as given, so separators it holds
        ''' stay separators. Field 0 is the segment name and is not written.
        ''' </summary>
        Public Sub SetFieldValue(value As String, segmentObject As Object, field As Integer, component As Integer)
            Dim seg As Segment = TryCast(segmentObject, Segment)
            If seg Is Nothing OrElse Not _segments.Contains(seg) Then Throw New ArgumentException("Not a segment of this message")
            If Not seg.Fields.ContainsKey(field) Then seg.Fields(field) = New SortedDictionary(Of Integer, String)
            seg.Fields(field)(component) = If(value, "")
        End Sub

        Public ReadOnly Property HL7 As String
            Get
                Dim fieldSep As String = FieldValue(_segments(0), 1, "|")
                Dim componentSep As String = Left(FieldValue(_segments(0), 2, "^"), 1)
                Dim lines As New List(Of String)
                For Each seg As Segment In _segments
                    Dim first As Integer = If(seg.Name = "MSH", 2, 1)
                    Dim last As Integer = If(seg.Fields.Count = 0, 0, seg.Fields.Keys.Max())
                    Dim fields As New List(Of String) From {seg.Name}
                    For f As Integer = first To last
                        Dim components As SortedDictionary(Of Integer, String) = Nothing
                        If seg.Fields.TryGetValue(f, components) Then
                            fields.Add(String.Join(componentSep, Enumerable.Range(1, components.Keys.Max()).Select(Function(c) If(components.ContainsKey(c), components(c), ""))))
                        Else
                            fields.Add("")
                        End If
                    Next
                    lines.Add(String.Join(fieldSep, fields))
                Next
                Return String.Join(_vendor.SegmentDelimiter, lines) & _vendor.SegmentDelimiter
            End Get
        End Property

        Private Shared Function FieldValue(seg As Segment, field As Integer, fallback As String) As String
            If seg.Fields.ContainsKey(field) AndAlso seg.Fields(field).ContainsKey(1) Then Return seg.Fields(field)(1)
            Return fallback
        End Function

    End Class

End Namespace
