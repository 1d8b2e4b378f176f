using System.IO;
using System.Linq;
using System.Windows.Forms;
using MELVANIA.Documents.Web.Atlanta;
using Xunit;

namespace DocumentsSmall.Tests
{
    public class HtmlTreeBuilderTests
    {
        [Fact]
        public void FillTree_FromHtmlFile_ShowsBodyNodesWithTypesNamesAndContent()
        {
            Display.Ensure();
            string path = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() + ".html");
            File.WriteAllText(path, "<html><head><title>t</title></head><body><p>Hello</p><a name=\"link1\" href=\"x\">Go</a><div> </div></body></html>");
            try
            {
                using (TreeView treeView = new TreeView())
                {
                    new HtmlTreeBuilder().FillTree(path, treeView);

                    TreeNode root = treeView.Nodes.Cast<TreeNode>().Single();
                    Assert.Equal("HTMLDocument", root.Text);
                    TreeNode body = root.Nodes.Cast<TreeNode>().Single();
                    Assert.Equal("Typ: HTMLElement, Name: BODY", body.Text);
                    TreeNode[] children = body.Nodes.Cast<TreeNode>().ToArray();
                    Assert.Equal(3, children.Length);
                    Assert.Equal("Typ: HTMLParagraphElement, Name: P", children[0].Text);
                    Assert.Equal("Typ: Dom.Text - Content: Hello", children[0].Nodes[0].Text);
                    Assert.Equal(System.Drawing.Color.Red, children[0].Nodes[0].BackColor);
                    // A Name attribute wins over the tag name.
                    Assert.Equal("Typ: HTMLAnchorElement, Name: link1", children[1].Text);
                    Assert.Equal(System.Drawing.Color.Orange, children[1].BackColor);
                    Assert.Equal("Typ: Dom.Text - NOContent", children[2].Nodes[0].Text);
                    Assert.Equal(System.Drawing.Color.LightSkyBlue, children[2].Nodes[0].BackColor);
                }
            }
            finally
            {
                File.Delete(path);
            }
        }
    }
}
