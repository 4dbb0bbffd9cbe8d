<%@ Page Language="C#" %>
<%@ Import Namespace="System.Data" %>
<%@ Import Namespace="DotNetFacade" %>
<script runat="server">
    // A sample plugin page. The platform opens it with the page's key in tlpageid; it lists the
    // plugin's Items, adds one (a post with __c_action=save) and deletes one (?delete=<id>)
    // through PluginManager.
    PluginManager plugin;
    DataTable items;

    protected void Page_Load(object sender, EventArgs e)
    {
        plugin = new PluginManager(Request[RequestConstants.API_KEY]);
        if (ContainerHelper.GetOperation(Request) == ContainerOperation.Save && !string.IsNullOrWhiteSpace(Request["title"]))
        {
            DataRow row = plugin.GetTableSchema("Items").NewRow();
            row["Title"] = Request["title"];
            row["Done"] = false;
            SaveParams save = new SaveParams { TableName = "Items" };
            save.AddRecord(row, "Item_ID", SaveType.Insert, 0, Request["title"]);
            plugin.SaveRecords(save);
        }
        long id;
        if (long.TryParse(Request["delete"], out id))
            plugin.DeleteRecord("Items", "Item_ID", id);
        items = plugin.GetRecords("Items");
    }
</script>
<!DOCTYPE html>
<html>
<head><title><%= Server.HtmlEncode(plugin.PluginName) %></title></head>
<body>
  <h1><%= Server.HtmlEncode(plugin.PluginName) %> in <%= Server.HtmlEncode(plugin.GetSpaceName(plugin.CurrentSpaceId)) %></h1>
  <p>Signed in as <%= Server.HtmlEncode(plugin.CurrentUserName) %>, <%= Server.HtmlEncode(plugin.CompanyName) %></p>
  <table border="1">
    <tr><th>Id</th><th>Title</th><th>Done</th><th></th></tr>
    <% foreach (DataRow row in items.Rows) { %>
    <tr>
      <td><%= row["Item_ID"] %></td>
      <td><%= Server.HtmlEncode(row["Title"].ToString()) %></td>
      <td><%= row["Done"] %></td>
      <td><a href="?<%= RequestConstants.API_KEY %>=<%= Server.UrlEncode(plugin.ApiKey) %>&amp;delete=<%= row["Item_ID"] %>">delete</a></td>
    </tr>
    <% } %>
  </table>
  <form method="post" action="?<%= RequestConstants.API_KEY %>=<%= Server.UrlEncode(plugin.ApiKey) %>">
    <input type="hidden" name="<%= RequestConstants.POST_COMMAND %>" value="save" />
    <input type="text" name="title" />
    <input type="submit" value="Add" />
  </form>
</body>
</html>
