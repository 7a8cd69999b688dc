' The maker of the report engine stand-in's .rpt files (a test and try tool, see stubs/samples):
' RptMaker definition.xml report.rpt writes the XML definition as the file's "Definition" stream and
' a summary-information property set with the root's Revision and EditMinutes attributes.
Imports OpenMcdf

Public Module RptMaker

    Public Sub Main(ByVal args As String())
        If args.Length <> 2 Then
            Console.Error.WriteLine("usage: RptMaker definition.xml report.rpt")
            Environment.Exit(2)
        End If
        Make(args(0), args(1))
    End Sub

    Public Sub Make(ByVal xmlPath As String, ByVal rptPath As String)
        Dim definition As Byte() = File.ReadAllBytes(xmlPath)
        Dim root As XElement = XElement.Load(xmlPath)
        Dim summary As Byte() = SummaryInformation(If(root.@Revision, "1"), CLng(Val(root.@EditMinutes)))
        Using storage As RootStorage = RootStorage.Create(rptPath)
            Using s As CfbStream = storage.CreateStream("Definition")
                s.Write(definition, 0, definition.Length)
            End Using
            Using s As CfbStream = storage.CreateStream(ChrW(5) & "SummaryInformation")
                s.Write(summary, 0, summary.Length)
            End Using
        End Using
    End Sub

    ''' <summary>A property set (MS-OLEPS) with one section: code page, revision number, editing time.</summary>
    Private Function SummaryInformation(ByVal revision As String, ByVal editMinutes As Long) As Byte()
        Dim chars As Byte() = Text.Encoding.ASCII.GetBytes(revision & ChrW(0))
        Dim padded As Integer = ((chars.Length + 3) \ 4) * 4
        Using ms As New MemoryStream, w As New BinaryWriter(ms)
            w.Write(&HFFFEUS)
            w.Write(0US)
            w.Write(&H20006UI)
            w.Write(New Byte(15) {})
            w.Write(1UI)
            w.Write(New Guid("F29F85E0-4FF9-1068-AB91-08002B27B3D9").ToByteArray())
            w.Write(48UI)
            ' Section: size, count, then id and offset pairs; the values follow the 32-byte table.
            w.Write(CUInt(8 + 24 + 8 + 8 + padded + 12))
            w.Write(3UI)
            w.Write(1UI) : w.Write(32UI)
            w.Write(9UI) : w.Write(40UI)
            w.Write(10UI) : w.Write(CUInt(48 + padded))
            w.Write(2UI) : w.Write(1252S) : w.Write(0S)
            w.Write(30UI) : w.Write(CUInt(chars.Length)) : w.Write(chars) : w.Write(New Byte(padded - chars.Length - 1) {})
            w.Write(64UI) : w.Write(editMinutes * TimeSpan.TicksPerMinute)
            Return ms.ToArray()
        End Using
    End Function

End Module
