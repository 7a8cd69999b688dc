' Stand-in for DSOFile (a COM library that can't be had here): the document summary properties of an
' OLE compound file. It reads the summary-information property set stream for real and offers the
' members that the Analyzer calls: the revision number and the total editing time in minutes.
Imports OpenMcdf

Namespace DSOFile

    Public Enum dsoFileOpenOptions
        dsoOptionOpenReadOnlyIfNoWriteAccess
    End Enum

    Public Class OleDocumentProperties
        Private m_Summary As SummaryProperties

        Public Sub Open(ByVal sfilename As String, ByVal openReadOnly As Boolean, ByVal options As dsoFileOpenOptions)
            Using root As RootStorage = RootStorage.OpenRead(sfilename)
                Using s As CfbStream = root.OpenStream(ChrW(5) & "SummaryInformation"), ms As New MemoryStream
                    s.CopyTo(ms)
                    m_Summary = New SummaryProperties(ms.ToArray())
                End Using
            End Using
        End Sub

        Public ReadOnly Property SummaryProperties As SummaryProperties
            Get
                Return m_Summary
            End Get
        End Property

        Public Sub Close(ByVal saveBeforeClose As Boolean)
            m_Summary = Nothing
        End Sub
    End Class

    ''' <summary>Reads the first section of a property set (MS-OLEPS): revision number and editing time.</summary>
    Public Class SummaryProperties
        Private Const PidRevisionNumber As Integer = 9
        Private Const PidEditTime As Integer = 10
        Private ReadOnly m_Values As New Dictionary(Of Integer, Object)

        Friend Sub New(ByVal data As Byte())
            ' Header: byte order, version, system id, class id, section count, then FMTID and offset.
            Dim section As Integer = BitConverter.ToInt32(data, 44)
            Dim count As Integer = BitConverter.ToInt32(data, section + 4)
            For i As Integer = 0 To count - 1
                Dim id As Integer = BitConverter.ToInt32(data, section + 8 + i * 8)
                Dim at As Integer = section + BitConverter.ToInt32(data, section + 12 + i * 8)
                Select Case BitConverter.ToInt32(data, at)
                    Case 30 ' VT_LPSTR: length with the terminating null, then the characters
                        m_Values(id) = Text.Encoding.ASCII.GetString(data, at + 8, BitConverter.ToInt32(data, at + 4)).TrimEnd(ChrW(0))
                    Case 64 ' VT_FILETIME: a span in 100-nanosecond units
                        m_Values(id) = BitConverter.ToInt64(data, at + 4)
                End Select
            Next
        End Sub

        Public ReadOnly Property RevisionNumber As String
            Get
                Return If(m_Values.ContainsKey(PidRevisionNumber), CStr(m_Values(PidRevisionNumber)), String.Empty)
            End Get
        End Property

        ''' <summary>Total editing time in whole minutes.</summary>
        Public ReadOnly Property TotalEditTime As Long
            Get
                Return If(m_Values.ContainsKey(PidEditTime), CLng(m_Values(PidEditTime)) \ TimeSpan.TicksPerMinute, 0L)
            End Get
        End Property
    End Class

End Namespace
