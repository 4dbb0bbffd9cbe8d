// Stand-in for the platform's plugin service: the settings file it reads (see PluginService.config).
// It names the pages (API keys) that call, the users, spaces, groups and permissions behind them,
// and the plugin's tables.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Xml.Linq;

namespace PluginServiceStub
{
    public class Settings
    {
        public int Port;
        public string Company, Plugin, SubDomain, UploadPath, ItemLink;
        public int PluginVersion;
        public readonly Dictionary<long, string> Spaces = new Dictionary<long, string>();
        public readonly Dictionary<long, UserInfo> Users = new Dictionary<long, UserInfo>();
        public readonly Dictionary<string, PageInfo> Pages = new Dictionary<string, PageInfo>();
        public readonly List<PermissionInfo> Permissions = new List<PermissionInfo>();
        public readonly List<TableInfo> Tables = new List<TableInfo>();

        public static Settings Load(string path)
        {
            var root = XDocument.Load(path).Root;
            var s = new Settings
            {
                Port = (int?)root.Attribute("port") ?? 0,
                Company = (string)root.Attribute("company"),
                Plugin = (string)root.Attribute("plugin"),
                PluginVersion = (int?)root.Attribute("pluginVersion") ?? 0,
                SubDomain = (string)root.Attribute("subDomain"),
                UploadPath = (string)root.Attribute("uploadPath"),
                ItemLink = (string)root.Attribute("itemLink")
            };
            foreach (var e in root.Elements("space")) s.Spaces[(long)e.Attribute("id")] = (string)e.Attribute("name");
            foreach (var e in root.Elements("user"))
            {
                var u = new UserInfo
                {
                    Id = (long)e.Attribute("id"),
                    Name = (string)e.Attribute("name"),
                    FirstName = (string)e.Attribute("firstName"),
                    LastName = (string)e.Attribute("lastName"),
                    Email = (string)e.Attribute("email"),
                    Online = (bool?)e.Attribute("online") ?? false,
                    Picture = e.Attribute("picture") == null ? null : Convert.FromBase64String((string)e.Attribute("picture")),
                    Spaces = Ids((string)e.Attribute("spaces")),
                    Groups = Ids((string)e.Attribute("groups"))
                };
                s.Users[u.Id] = u;
            }
            foreach (var e in root.Elements("page"))
                s.Pages[(string)e.Attribute("key")] = new PageInfo { UserId = (long)e.Attribute("user"), SpaceId = (long)e.Attribute("space") };
            foreach (var e in root.Elements("permission"))
                s.Permissions.Add(new PermissionInfo
                {
                    Id = (long)e.Attribute("id"),
                    Name = (string)e.Attribute("name"),
                    Type = (string)e.Attribute("type"),
                    Groups = Ids((string)e.Attribute("groups"))
                });
            foreach (var e in root.Elements("table"))
            {
                var t = new TableInfo { Name = (string)e.Attribute("name") };
                foreach (var c in e.Elements("column"))
                {
                    t.Columns.Add(new ColumnInfo
                    {
                        Name = (string)c.Attribute("name"),
                        Type = Type.GetType("System." + (string)c.Attribute("type"), true),
                        Sensitive = (bool?)c.Attribute("sensitive") ?? false
                    });
                    if ((bool?)c.Attribute("key") ?? false) t.Key = (string)c.Attribute("name");
                }
                foreach (var f in e.Elements("foreignKey"))
                    t.ForeignKeys.Add(new ForeignKeyInfo
                    {
                        Name = (string)f.Attribute("name"),
                        Column = (string)f.Attribute("column"),
                        Table = (string)f.Attribute("table"),
                        RefColumn = (string)f.Attribute("refColumn")
                    });
                s.Tables.Add(t);
            }
            return s;
        }

        private static List<long> Ids(string list)
        {
            return (list ?? "").Split(new[] { ' ', ',' }, StringSplitOptions.RemoveEmptyEntries)
                .Select(x => long.Parse(x, CultureInfo.InvariantCulture)).ToList();
        }

        public TableInfo FindTable(string name)
        {
            return Tables.FirstOrDefault(t => string.Equals(t.Name, name, StringComparison.OrdinalIgnoreCase));
        }
    }

    public class UserInfo
    {
        public long Id;
        public string Name, FirstName, LastName, Email;
        public bool Online;
        public byte[] Picture;
        public List<long> Spaces, Groups;
    }

    public class PageInfo
    {
        public long UserId, SpaceId;
    }

    public class PermissionInfo
    {
        public long Id;
        public string Name, Type;
        public List<long> Groups;
    }

    public class TableInfo
    {
        public string Name, Key;
        public readonly List<ColumnInfo> Columns = new List<ColumnInfo>();
        public readonly List<ForeignKeyInfo> ForeignKeys = new List<ForeignKeyInfo>();

        public ColumnInfo FindColumn(string name)
        {
            return Columns.FirstOrDefault(c => string.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase));
        }
    }

    public class ColumnInfo
    {
        public string Name;
        public Type Type;
        public bool Sensitive;
    }

    public class ForeignKeyInfo
    {
        public string Name, Column, Table, RefColumn;
    }
}
