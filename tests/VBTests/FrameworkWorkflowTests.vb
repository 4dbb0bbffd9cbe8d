Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Web.Hosting
Imports AldeRix.TLDBUtils.Enumerations
Imports AldeRix.TLFrameworkBL
Imports SolteDor
Imports Xunit

''' <summary>
''' Runs the workflow service stand-in (stubs/WorkflowService/site on stubs/AspNetHost) in its own
''' process on a free 127.0.0.1 port, stopped after the tests. The business layer runs as in the
''' platform's web application, in an ASP.NET application domain whose web.config sets NISTWSURL to
''' the stand-in: outside a hosted domain, Mono reads no appSettings once a web service client was
''' made.
''' </summary>
Public NotInheritable Class WorkflowServiceSite
    Implements IDisposable
    Private ReadOnly m_host As Process
    Private ReadOnly m_folder As String
    Public ReadOnly Url As String
    Public ReadOnly Runner As WorkflowRunner

    Public Sub New()
        Dim bin As String = Path.GetDirectoryName(New Uri(GetType(WorkflowServiceSite).Assembly.CodeBase).LocalPath)
        Dim root As String = bin
        Do Until File.Exists(Path.Combine(root, "EnterpriseApplications.sln"))
            root = Path.GetDirectoryName(root)
        Loop
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Url = "http://127.0.0.1:" & port & "/SolteDorService.asmx"

        Dim exe As String = Path.Combine(root, "stubs", "AspNetHost", "bin", "Debug", "net48", "AspNetHost.exe")
        Dim args As String = String.Format("""{0}"" {1}", Path.Combine(root, "stubs", "WorkflowService", "site"), port)
        Dim start As ProcessStartInfo
        If Type.GetType("Mono.Runtime") Is Nothing Then
            start = New ProcessStartInfo(exe, args)
        Else
            start = New ProcessStartInfo("mono", """" & exe & """ " & args)
        End If
        start.UseShellExecute = False
        m_host = Process.Start(start)
        ' The host listens once its ASP.NET domain is up; wait at most 30 seconds for that.
        Dim deadline As Date = Date.Now.AddSeconds(30)
        Do
            Try
                Using client As New TcpClient("127.0.0.1", port)
                End Using
                Exit Do
            Catch ex As SocketException
                If m_host.HasExited OrElse Date.Now > deadline Then
                    Dispose()
                    Throw New TimeoutException("The workflow service stand-in did not start on port " & port, ex)
                End If
                Threading.Thread.Sleep(200)
            End Try
        Loop

        m_folder = Path.Combine(Path.GetTempPath(), "workflow-site-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(m_folder, "bin"))
        For Each dll As String In Directory.GetFiles(bin, "*.dll")
            File.Copy(dll, Path.Combine(m_folder, "bin", Path.GetFileName(dll)))
        Next
        File.WriteAllText(Path.Combine(m_folder, "web.config"),
            "<configuration><appSettings><add key=""NISTWSURL"" value=""" & Url & """ /></appSettings></configuration>")
        Runner = CType(ApplicationHost.CreateApplicationHost(GetType(WorkflowRunner), "/", m_folder), WorkflowRunner)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not m_host.HasExited Then m_host.Kill()
        m_host.WaitForExit(10000)
        If m_folder IsNot Nothing Then
            Try
                Directory.Delete(m_folder, True)
            Catch ex As IOException
            End Try
        End If
    End Sub
End Class

''' <summary>
''' Calls the business layer inside the ASP.NET application domain of the test site.
''' </summary>
Public Class WorkflowRunner
    Inherits MarshalByRefObject
    Private ReadOnly m_fw As New TLFrameWorkBL("", TLDBTYPE.SQLSERVER, 1, 7)

    Public Overrides Function InitializeLifetimeService() As Object
        Return Nothing
    End Function

    Public Function GetWFList(ByVal key As String) As DataTable
        Return m_fw.PELSALIO_GetWFList(key)
    End Function

    ''' <summary>
    ''' The user's workflow as XML (a Workflow doesn't cross application domains), or Nothing.
    ''' </summary>
    Public Function GetUserWorkflow(ByVal key As String, ByVal userID As Long) As Byte()
        Dim wf As Workflow = m_fw.IsUserNISTWFD(key, userID)
        If wf Is Nothing Then Return Nothing
        Return Workflow.toXML(wf)
    End Function
End Class

Public Class FrameworkWorkflowTests
    Implements IClassFixture(Of WorkflowServiceSite)
    Private ReadOnly m_site As WorkflowServiceSite
    Private ReadOnly m_service As nistws.SolteDorService

    Public Sub New(ByVal site As WorkflowServiceSite)
        m_site = site
        m_service = New nistws.SolteDorService With {.Url = site.Url}
    End Sub

    Private Shared Function BuildWorkflow(ByVal name As String, ByVal userKey As String) As Workflow
        Dim act As New WFActivity("Approve", "a1", "role1", "Approver")
        act.AddUser(New WFUser(userKey, "User " & userKey))
        Dim seg As New WFSegment(GeneralTypes.WFSequenceType.stSequental, "Review", "s1")
        seg.AddActivity(act)
        Dim wf As New Workflow With {.Name = name, .Description = name & " flow"}
        wf.AddSegment(seg)
        Return wf
    End Function

    <Fact>
    Public Sub WorkflowListStartsWithNotSelected()
        Dim key As String = Guid.NewGuid().ToString()
        Dim alpha As Long = m_service.SaveWorkflowDefinition(0, key, Workflow.toXML(BuildWorkflow("Alpha", "1")))
        Dim beta As Long = m_service.SaveWorkflowDefinition(0, key, Workflow.toXML(BuildWorkflow("Beta", "2")))

        Dim list As DataTable = m_site.Runner.GetWFList(key)
        Assert.Equal({0L, alpha, beta}, list.Rows.Cast(Of DataRow).Select(Function(r) CLng(r("WFID"))))
        Assert.Equal({"Not selected", "Alpha", "Beta"}, list.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("WFName"))))
        Assert.Null(m_site.Runner.GetWFList(Guid.NewGuid().ToString()))
    End Sub

    <Fact>
    Public Sub UserWorkflowComesBackAsStored()
        Dim key As String = Guid.NewGuid().ToString()
        Dim stored As Workflow = BuildWorkflow("Review", "7")
        m_service.SaveWorkflowDefinition(0, key, Workflow.toXML(BuildWorkflow("Other", "8")))
        m_service.SaveWorkflowDefinition(0, key, Workflow.toXML(stored))

        Assert.True(stored.Equals(Workflow.FromXML(m_site.Runner.GetUserWorkflow(key, 7))))
        Assert.Null(m_site.Runner.GetUserWorkflow(key, 9))
    End Sub
End Class
