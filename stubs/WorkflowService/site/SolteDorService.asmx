<%@ WebService Language="C#" Class="WorkflowService.SolteDorService" %>
