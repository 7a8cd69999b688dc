Imports System.Reflection

' The forms and the clipboard are shared by the whole process: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Reaches the forms' private members, and makes report files with the stand-in's maker.</summary>
Friend Module Privates

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Friend Function CallPrivate(ByVal target As Object, ByVal name As String, ParamArray args As Object()) As Object
        Try
            Return target.GetType().GetMethod(name, Flags).Invoke(target, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    Friend Function GetPrivate(ByVal target As Object, ByVal name As String) As Object
        Dim f As FieldInfo = target.GetType().GetField(name, Flags)
        If f IsNot Nothing Then Return f.GetValue(target)
        Return target.GetType().GetProperty(name, Flags).GetValue(target)
    End Function

    Friend Sub SetPrivate(ByVal target As Object, ByVal name As String, ByVal value As Object)
        Dim f As FieldInfo = target.GetType().GetField(name, Flags)
        If f IsNot Nothing Then f.SetValue(target, value) Else target.GetType().GetProperty(name, Flags).SetValue(target, value)
    End Sub

    ''' <summary>Creates the window handles of the form and the named control, as showing it would: Invoke
    ''' needs the form's, and the list's selection works only with its own.</summary>
    Friend Sub CreateHandles(ByVal frm As Form, ByVal name As String)
        Dim handle As IntPtr = frm.Handle
        handle = DirectCast(GetPrivate(frm, name), Control).Handle
    End Sub

    ''' <summary>Moves a control into a shown plain form, so that its Visible tells its own setting.</summary>
    Friend Sub ShowInHost(ByVal ctl As Control)
        Dim host As New Form()
        host.Controls.Add(ctl)
        host.Show()
    End Sub

    ''' <summary>Presses プレビュー with the connection dialog set to be skipped, and returns the viewer.</summary>
    Friend Function PressPreview(ByVal frm As Form, ByVal connect As Form) As Form
        DirectCast(GetPrivate(connect, "chk1"), CheckBox).Checked = True
        SetPrivate(frm, "m_FrmCrConnect", connect)
        CallPrivate(frm, "btnPreview_Click", frm, EventArgs.Empty)
        Return GetPrivate(frm, "m_FrmCrViewer")
    End Function

    ''' <summary>Writes the definition to a new folder and makes it a .rpt there with RptMaker.</summary>
    Friend Function MakeReport(ByVal definition As String, ByVal name As String) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim xml As String = Path.Combine(folder, name & ".xml")
        File.WriteAllText(xml, definition)
        Dim rpt As String = Path.Combine(folder, name & ".rpt")
        RptMaker.RptMaker.Make(xml, rpt)
        Return rpt
    End Function

    ''' <summary>A sample definition of stubs/samples made into a .rpt.</summary>
    Friend Function SampleReport(ByVal name As String) As String
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(dir, "Program.slnx"))
            dir = Path.GetDirectoryName(dir)
        Loop
        Return MakeReport(File.ReadAllText(Path.Combine(dir, "stubs", "samples", name & ".xml")), name)
    End Function

End Module
