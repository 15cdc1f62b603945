// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemCollection.Add(editorName):
// creates the repository item whose editor has that name (e.g. "CheckEdit") and adds it.
using System;
using System.Linq;

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemCollection
    {
        public RepositoryItem Add(string editorName)
        {
            foreach (var t in typeof(RepositoryItem).Assembly.GetTypes().Where(t => typeof(RepositoryItem).IsAssignableFrom(t) && !t.IsAbstract && t.GetConstructor(Type.EmptyTypes) != null))
            {
                var item = (RepositoryItem)Activator.CreateInstance(t);
                if (item.EditorTypeName == editorName) { Add(item); return item; }
            }
            throw new ArgumentException("No editor is registered as '" + editorName + "'.", nameof(editorName));
        }
    }
}
