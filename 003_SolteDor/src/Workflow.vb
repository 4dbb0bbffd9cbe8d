' Holds a named, described, ordered list of workflow segments and converts it to and from UTF-8
' XML bytes with XmlSerializer. Segments enter through AddSegment, which refuses empty or
' duplicate-key segments, and leave through DeleteSegment or Clear. Validate checks the workflow
' is not empty and then asks each segment to validate itself. Equals compares the name, the
' description and the segments in order.
Imports System.Xml.Serialization
Imports System.Collections.Generic
Imports System.IO
Imports System.Text
Imports System.Xml

<Serializable(), XmlRoot("Workflow")> _
Public Class Workflow
    ''' <summary>
    ''' Created in the constructor, so a new Workflow starts with an empty list rather than Nothing.
    ''' </summary>
    Private m_SegmentList As List(Of WFSegment)
    Private m_Name As String
    Private m_Description As String

    <XmlElement("Description")> _
    Public Property Description() As String
        Get
            Return m_Description
        End Get
        Set(ByVal value As String)
            m_Description = value
        End Set
    End Property

    <XmlElement("Name")> _
    Public Property Name() As String
        Get
            Return m_Name
        End Get
        Set(ByVal value As String)
            m_Name = value
        End Set
    End Property

    <XmlArrayItem("WFSegment"), XmlArray("SegmentList")> _
    Public Property SegmentList() As List(Of WFSegment)
        Get
            Return m_SegmentList
        End Get
        Set(ByVal value As List(Of WFSegment))
            m_SegmentList = value
        End Set
    End Property

    Public Sub New()
        m_SegmentList = New List(Of WFSegment)
    End Sub

    Public Function IsEmpty() As Boolean
        Return (m_SegmentList.Count = 0)
    End Function


    ''' <summary>
    ''' Matches keys case-sensitively and removes at most the first match. Exit For is required
    ''' because changing the list invalidates the For Each enumerator, so continuing the loop would
    ''' throw.
    ''' </summary>
    Public Sub DeleteSegment(ByVal segmentkey As String)

        For Each seg As WFSegment In Me.SegmentList
            If seg.Key.Equals(segmentkey) Then
                Me.SegmentList.Remove(seg)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' The empty check runs before the duplicate check. Either failure throws and leaves the list
    ''' unchanged. Duplicates are found with case-sensitive key equality.
    ''' </summary>
    Public Function AddSegment(ByVal segment As WFSegment) As Integer
        Dim a As Integer
        If segment.IsEmpty Then
            Throw New ESegmentEmpty(String.Format("Segment '{0}' is empty", segment.Key))
        Else
            For Each seg As WFSegment In Me.SegmentList
                If seg.Key.Equals(segment.Key) Then
                    Throw New ESegmentExists(String.Format("Segment with key '{0}' already exists", segment.Key))
                End If
            Next
            Me.SegmentList.Add(segment)
        End If
        Return a
    End Function

    ''' <summary>
    ''' Serializes the whole object graph, including each segment, into an in-memory buffer and
    ''' returns its bytes. FromXML reverses this.
    ''' </summary>
    Public Shared Function toXML(ByVal wf As Workflow) As Byte()
        Dim wr As MemoryStream = New MemoryStream
        Dim tw As XmlTextWriter = New XmlTextWriter(wr, System.Text.Encoding.UTF8)
        Dim s As XmlSerializer = New XmlSerializer(GetType(Workflow))
        Dim a As Byte()
        s.Serialize(tw, wf)
        a = wr.ToArray()
        wr.Close()
        Return a

    End Function

    'Converts byte array stream into workflow object
    Public Shared Function FromXML(ByVal b As Byte()) As Workflow
        Dim wr As MemoryStream = New MemoryStream
        wr.Write(b, 0, b.Length)
        ' Write leaves the position at the end of the buffer, so without this reset the reader
        ' would start with nothing to read.
        wr.Position = 0
        Dim xr As XmlTextReader = New XmlTextReader(wr)
        If xr Is Nothing Then
            Throw New EBadXMLStream
        End If
        ' With no resolver, the reader does not fetch external DTDs or entities named in the
        ' input.
        xr.XmlResolver = Nothing
        Dim s As XmlSerializer = New XmlSerializer(GetType(Workflow))
        Dim o As Object = s.Deserialize(xr)
        xr.Close()
        wr.Close()
        Return o
    End Function

    ''' <summary>
    ''' The key comparison ignores case. The first match is returned, or Nothing if no key matches.
    ''' </summary>
    Public Function GetSegmentByKey(ByVal segmentKey As String) As WFSegment
        For Each wfsi As WFStepItem In Me.SegmentList
            If String.Compare(wfsi.Key, segmentKey, True) = 0 Then
                Return wfsi
            End If
        Next
        Return Nothing
    End Function

    Public Sub Clear()
        Me.SegmentList.Clear()
    End Sub

    ''' <summary>
    ''' Two workflows are equal only if both strings match and the segments are equal index by
    ''' index, so the same segments in a different order are not equal. String.Compare treats two
    ''' Nothing strings as equal.
    ''' </summary>
    Public Overrides Function Equals(ByVal _wf As Object) As Boolean
        If TypeOf (_wf) Is Workflow Then
            Dim wf As Workflow = DirectCast(_wf, Workflow)
            'Begin compare names
            Dim nameEquals As Integer = String.Compare(m_Name, _wf.name)
            If nameEquals <> 0 Then
                Return False
            End If
            'Begin compare descriptions
            Dim descriptionEquals As Integer = String.Compare(m_Description, wf.Description)
            If descriptionEquals <> 0 Then
                Return False
            End If
            'Begin compare number of segments
            Dim segmentCount As Integer = m_SegmentList.Count
            If segmentCount <> wf.SegmentList.Count Then
                Return False
            End If
            'Begin compare segments
            If Not Me.IsEmpty Then
                Dim seg As WFSegment = Nothing
                Dim segw As WFSegment = Nothing
                ' Indexing wf.SegmentList by i stays in range because the counts were already
                ' found equal.
                For i As Integer = 0 To m_SegmentList.Count - 1
                    seg = m_SegmentList.Item(i)
                    segw = wf.SegmentList.Item(i)
                    If Not (seg.Equals(segw)) Then
                        Return False
                    End If
                Next
            End If
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Throws EWorkflowEmpty when there are no segments. Otherwise the first exception thrown by a
    ''' segment's Validate stops the loop and reaches the caller.
    ''' </summary>
    Public Sub Validate()
        If Me.IsEmpty Then
            Throw New EWorkflowEmpty(String.Format("Workflow '{0}' does not contain segments", Me.Name))
        Else
            For Each seg As WFSegment In Me.SegmentList
                seg.Validate()
            Next
        End If
    End Sub
End Class
