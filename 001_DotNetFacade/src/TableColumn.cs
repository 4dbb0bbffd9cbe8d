namespace DotNetFacade
{
    /// <summary>
    /// Stores information about column visibility.
    /// </summary>
    public class TableColumn
    {
        /// <summary>
        /// Controls if column will be visible in joiner, set to true by default.
        /// </summary>
        public bool Visible { get; set; }

        /// <summary>
        /// Column name.
        /// </summary>
        public string Name { get; set; }

        /// <summary>
        /// Column alias name.
        /// </summary>
        public string Alias { get; set; }

        /// <summary>
        /// New columns are visible with an empty alias unless set otherwise.
        /// </summary>
        public TableColumn()
        {
            Visible = true;
            Alias = "";
        }

        public TableColumn(string name)
        {
            Name = name;
            Visible = true;
            Alias = "";
        }

        /// <summary>
        /// Passing an alias renames the column in the result; an empty alias keeps the column name.
        /// </summary>
        public TableColumn(string name, string alias)
        {
            Name = name;
            Visible = true;
            Alias = alias;
        }
    }
}
