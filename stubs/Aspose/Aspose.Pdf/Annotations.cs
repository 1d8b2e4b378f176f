// Stand-in for Aspose.PDF's annotations and actions (the real library is not served): objects
// held with their page; web links are written into the PDF on save, the others are kept in memory.
using System;
using System.Collections;
using System.Collections.Generic;

namespace Aspose.Pdf.Annotations
{
    public enum AnnotationType { Text, Link, FreeText, Line, Square, Circle, Polygon, PolyLine, Highlight, Underline, Squiggly, StrikeOut, Stamp, Caret, Ink, Popup, FileAttachment, Sound, Movie, Widget, Screen, PrinterMark, TrapNet, Watermark, Redaction, Unknown }

    public enum AnnotationState { Undefined, None, Marked, Unmarked, Accepted, Rejected, Cancelled, Completed }

    public enum BorderStyle { Solid, Dashed, Beveled, Inset, Underline }

    public enum TextIcon { Comment, Key, Note, Help, NewParagraph, Paragraph, Insert, Check, Circle, Cross, Star }

    public abstract class PdfAction
    {
    }

    public class GoToAction : PdfAction
    {
        public GoToAction() { }

        public GoToAction(Page page)
        {
            Destination = new XYZExplicitDestination(page, 0, 0, 0);
        }

        public GoToAction(XYZExplicitDestination destination)
        {
            Destination = destination;
        }

        public XYZExplicitDestination Destination { get; set; }
    }

    public class GoToURIAction : PdfAction
    {
        public GoToURIAction(string uri)
        {
            URI = uri;
        }

        public string URI { get; set; }
    }

    public class JavascriptAction : PdfAction
    {
        public JavascriptAction(string script)
        {
            Script = script;
        }

        public string Script { get; set; }
    }

    public class XYZExplicitDestination
    {
        public XYZExplicitDestination(Page page, double left, double top, double zoom)
        {
            Page = page;
            Left = left;
            Top = top;
            Zoom = zoom;
        }

        public Page Page { get; }
        public double Left { get; }
        public double Top { get; }
        public double Zoom { get; }
    }

    public class ActionCollection : List<PdfAction>
    {
    }

    public class AnnotationActionCollection
    {
        public PdfAction OnCalculate { get; set; }
        public PdfAction OnClosePage { get; set; }
        public PdfAction OnEnter { get; set; }
        public PdfAction OnExit { get; set; }
        public PdfAction OnFormat { get; set; }
        public PdfAction OnHidePage { get; set; }
        public PdfAction OnLostFocus { get; set; }
        public PdfAction OnModifyCharacter { get; set; }
        public PdfAction OnOpenPage { get; set; }
        public PdfAction OnPressMouseBtn { get; set; }
        public PdfAction OnReceiveFocus { get; set; }
        public PdfAction OnReleaseMouseBtn { get; set; }
        public PdfAction OnShowPage { get; set; }
        public PdfAction OnValidate { get; set; }
    }

    public class Border
    {
        public Border(Annotation parent)
        {
            Parent = parent;
        }

        public Annotation Parent { get; }
        public int Width { get; set; } = 1;
        public BorderStyle Style { get; set; }
    }

    public class DefaultAppearance
    {
        public DefaultAppearance() { }

        public DefaultAppearance(string fontName, double fontSize, System.Drawing.Color textColor)
        {
            FontName = fontName;
            FontSize = fontSize;
            TextColor = textColor;
        }

        public string FontName { get; set; } = "Helv";
        public double FontSize { get; set; } = 12;
        public System.Drawing.Color TextColor { get; set; } = System.Drawing.Color.Black;
    }

    public class Characteristics
    {
        public System.Drawing.Color Border { get; set; }
        public System.Drawing.Color Background { get; set; }
    }

    public abstract class Annotation
    {
        protected Annotation() { }

        protected Annotation(Page page)
        {
            PageIndex = page?.Number ?? 0;
        }

        public virtual AnnotationType AnnotationType => AnnotationType.Unknown;
        public Color Color { get; set; }
        public string Contents { get; set; }
        public DateTime Modified { get; set; } = DateTime.Now;
        public string Name { get; set; } = Guid.NewGuid().ToString();
        public Rectangle Rect { get; set; }
        public int PageIndex { get; set; }
        public Border Border { get; set; }
        public Characteristics Characteristics { get; } = new Characteristics();
        public DefaultAppearance DefaultAppearance { get; set; } = new DefaultAppearance();
    }

    public class LinkAnnotation : Annotation
    {
        public LinkAnnotation(Page page, Rectangle rect) : base(page)
        {
            Rect = rect;
        }

        public override AnnotationType AnnotationType => AnnotationType.Link;

        public PdfAction Action
        {
            get => Actions.Count > 0 ? Actions[0] : null;
            set
            {
                Actions.Clear();
                if (value != null) Actions.Add(value);
            }
        }

        public ActionCollection Actions { get; } = new ActionCollection();
    }

    public abstract class MarkupAnnotation : Annotation
    {
        protected MarkupAnnotation() { }

        protected MarkupAnnotation(Page page) : base(page) { }

        public Annotation InReplyTo { get; set; }
        public string Title { get; set; }
        public string Subject { get; set; }
        public DateTime CreationDate { get; set; } = DateTime.Now;
        public PopupAnnotation Popup { get; set; }
    }

    public class TextAnnotation : MarkupAnnotation
    {
        public TextAnnotation(Page page, Rectangle rect) : base(page)
        {
            Rect = rect;
        }

        public override AnnotationType AnnotationType => AnnotationType.Text;
        public TextIcon Icon { get; set; }
        public bool Open { get; set; }
        public AnnotationState State { get; set; }
    }

    public class FreeTextAnnotation : MarkupAnnotation
    {
        public FreeTextAnnotation(Page page, Rectangle rect, DefaultAppearance appearance) : base(page)
        {
            Rect = rect;
            DefaultAppearance = appearance;
        }

        public override AnnotationType AnnotationType => AnnotationType.FreeText;
    }

    public class TextMarkupAnnotation : MarkupAnnotation
    {
        private readonly AnnotationType _type;

        public TextMarkupAnnotation(Page page, Rectangle rect, AnnotationType type) : base(page)
        {
            Rect = rect;
            _type = type;
        }

        public override AnnotationType AnnotationType => _type;
        public Point[] QuadPoints { get; set; }
    }

    public class HighlightAnnotation : TextMarkupAnnotation
    {
        public HighlightAnnotation(Page page, Rectangle rect) : base(page, rect, AnnotationType.Highlight) { }
    }

    public class UnderlineAnnotation : TextMarkupAnnotation
    {
        public UnderlineAnnotation(Page page, Rectangle rect) : base(page, rect, AnnotationType.Underline) { }
    }

    public class StrikeOutAnnotation : TextMarkupAnnotation
    {
        public StrikeOutAnnotation(Page page, Rectangle rect) : base(page, rect, AnnotationType.StrikeOut) { }
    }

    public class SquigglyAnnotation : TextMarkupAnnotation
    {
        public SquigglyAnnotation(Page page, Rectangle rect) : base(page, rect, AnnotationType.Squiggly) { }
    }

    public class PopupAnnotation : Annotation
    {
        public PopupAnnotation(Page page, Rectangle rect) : base(page)
        {
            Rect = rect;
        }

        public override AnnotationType AnnotationType => AnnotationType.Popup;
        public bool Open { get; set; }
        public Annotation Parent { get; set; }
    }

    public class WidgetAnnotation : Annotation
    {
        protected WidgetAnnotation() { }

        protected WidgetAnnotation(Page page) : base(page) { }

        public override AnnotationType AnnotationType => AnnotationType.Widget;
        public AnnotationActionCollection Actions { get; } = new AnnotationActionCollection();
        public virtual string FullName { get; set; }
        public bool ReadOnly { get; set; }
    }
}
