/*
 * Loads an HTML document from a path, or takes a given DOM node, and mirrors its subtree into a
 * WinForms TreeView by recursive depth-first traversal. Each DOM node becomes one tree node whose
 * label shows its type, its name and, for text nodes, its content. Labels are colored by node
 * type. The static constructor applies the library license before any instance is used.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Aspose.Html;
using Aspose.Html.Dom;

namespace MELVANIA.Documents.Web.Atlanta
{
    /// <summary>
    /// Using the Aspose.HTML library to create a TreeView controll
    /// </summary>
    public class HtmlTreeBuilder
    {
        private TreeView _treeView;

        static HtmlTreeBuilder()
        {
            License.SetLicense();
        }

        public void FillTree(string path, TreeView treeView)
        {
            _treeView = treeView;
            // Layout is suspended during the fill and resumed in finally, so the control recovers
            // even if loading throws.
            _treeView.SuspendLayout();
            try
            {
                // Only the body subtree is added under this root, so head elements never appear.
                TreeNode treeNode = _treeView.Nodes.Add(nameof(HTMLDocument));
                HTMLDocument document = new HTMLDocument(path);
                DisplayDocument(document, treeNode);
            }
            finally
            {
                _treeView.ResumeLayout();
            }
           
        }
        public void FillTree(Node node, TreeView treeView)
        {
            _treeView = treeView;
            _treeView.SuspendLayout();
            try
            {
                // The given node is added again as a child of this root labeled with its full type
                // name.
                TreeNode treeNode = _treeView.Nodes.Add($"{node.GetType()}");
                DisplayNode(node, treeNode);
            }
            finally
            {
                _treeView.ResumeLayout();
            }

        }
        private void DisplayDocument(HTMLDocument document, TreeNode treeNode)
        {
            DisplayNode(document.Body, treeNode);
        }
        private bool DisplayNode(Node node, TreeNode treeNode)
        {
            // Children are appended in document order beneath the tree node just created for their
            // parent.
            TreeNode tn = TreeNodesAdd(treeNode, node);
            if (node.HasChildNodes())
                foreach (Node item in node.ChildNodes)
                {
                    DisplayNode(item, tn);
                }
            return true;
        }

        private TreeNode TreeNodesAdd(TreeNode treenode, Node node)
        {
            string typ = node.GetType().ToString();
            if (typ.StartsWith("Aspose.Html.", StringComparison.InvariantCultureIgnoreCase))
            {
                // Shortens, for example, "Aspose.Html.Dom.Text" to "Dom.Text".
                typ = typ.Substring("Aspose.Html.".Length);
            }
            string nodeName = GetNodeName(node);
            // Yields, for example, "Typ: HTMLDivElement, Name: DIV"; the name part is dropped when
            // empty.
            typ = $"Typ: {typ}{((string.IsNullOrEmpty(nodeName)) ? String.Empty : ", Name: " + nodeName)}";
            // Exact type comparison, so subclasses of Text get no content suffix; whitespace-only
            // text is marked NOContent.
            string typOfNode = $"{typ}{((node.GetType() == typeof(Text)) ? ((string.IsNullOrWhiteSpace(node.TextContent)) ? " - NOContent" : " - Content: " + node.TextContent) : String.Empty)}";
            
            TreeNode tn    = treenode.Nodes.Add(typOfNode);

            // Whitespace text gets light blue and other text red; anchors, tables, paragraphs and
            // divs get their own colors, and other types keep the default.
            if (node.GetType() == typeof(Text))
            {
                if (string.IsNullOrWhiteSpace(node.TextContent))
                {
                    tn.BackColor = Color.LightSkyBlue;
                }
                else
                {
                    tn.BackColor = Color.Red;
                }

            }
            else if (node.GetType() == typeof(HTMLAnchorElement))
            {
                tn.BackColor = Color.Orange;
            }
            else if (node.GetType() == typeof(HTMLTableElement))
            {
                tn.BackColor = Color.Yellow;
            }
            else if (node.GetType() == typeof(HTMLParagraphElement))
            {
                tn.BackColor = Color.Green;
            }
            else if (node.GetType() == typeof(HTMLDivElement))
            {
                tn.BackColor = Color.LightGreen;
            }
            return tn;
        }

        private string GetNodeName(Node node)
        {
            // Get Nodename from Attribute Name
            Attr attr = node.HasAttributes() ? node.Attributes["Name"] : null;
            // A non-empty "Name" attribute takes priority over the element's node name.
            if (!string.IsNullOrEmpty(attr?.Value)) return attr.Value;

            // Nodename from Base Class
            Element element = node as Element;
            if (element != null) return element.NodeName;

            // Non-element nodes without that attribute, such as text, get no name part in their
            // label.
            return string.Empty;
        }
    }
}
