using System.Collections.Generic;

namespace Ready.Models
{
    /// <summary>
    /// A folder in the library tree. The top node is the library root; FileName is the full path
    /// of the folder, DisplayName the text shown in the tree.
    /// </summary>
    public class DirectoryModel
    {
        public string FileName { get; set; } = string.Empty;

        public string DisplayName { get; set; } = string.Empty;

        public DirectoryModel Parent { get; set; }

        public List<DirectoryModel> Children { get; } = new();

        /// <summary>
        /// The library root this folder belongs to; a root returns itself.
        /// </summary>
        public DirectoryModel GetRoot()
        {
            var model = this;
            while (model.Parent != null)
            {
                model = model.Parent;
            }
            return model;
        }
    }
}
