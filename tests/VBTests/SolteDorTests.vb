Imports SolteDor
Imports Xunit

Public Class SolteDorTests
    Private Shared Function BuildWorkflow() As Workflow
        Dim act As New WFActivity("Approve", "a1", "role1", "Approver")
        act.AddUser(New WFUser("u1", "User One"))
        act.AddPermission(New WFPermission("p1", "Read"))
        Dim seg As New WFSegment(GeneralTypes.WFSequenceType.stSequental, "Review", "s1")
        seg.AddActivity(act)
        Dim wf As New Workflow With {.Name = "Flow", .Description = "Review flow"}
        wf.AddSegment(seg)
        Return wf
    End Function

    <Fact>
    Public Sub WorkflowValidatesAndSurvivesXml()
        Dim wf = BuildWorkflow()
        wf.Validate()
        Dim back = Workflow.FromXML(Workflow.toXML(wf))
        Assert.True(back.Equals(wf))
        Assert.Equal("u1", back.SegmentList(0).GetActivityByIndex(0).UserList(0).uKey)
    End Sub

    <Fact>
    Public Sub InvalidWorkflowsAreRefused()
        Dim wf = BuildWorkflow()
        wf.SegmentList.Add(New WFSegment(GeneralTypes.WFSequenceType.stParallel, "Empty", "s2"))
        Assert.Throws(Of EWorkflowSegmentEmpty)(Sub() wf.Validate())
        Assert.Throws(Of EEmptyStepKey)(Function() New WFSegment(GeneralTypes.WFSequenceType.stSequental, "x", ""))
        Assert.Throws(Of EErrorStepKeySymbol)(Function() New WFSegment(GeneralTypes.WFSequenceType.stSequental, "x", "a;b"))
    End Sub
End Class
