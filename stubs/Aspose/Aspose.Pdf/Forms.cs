// Stand-in for Aspose.PDF's form fields (the real library is not served): fields read from the
// PDF's AcroForm through PDFsharp; text and check box values and read-only flags are written back on save.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Linq;
using Aspose.Pdf.Annotations;
using PdfSharp.Pdf.AcroForms;

namespace Aspose.Pdf.Forms
{
    public enum BoxStyle { Circle, Check, Cross, Diamond, Square, Star }

    public enum DocMDPAccessPermissions { NoChanges = 1, FillingInForms = 2, AnnotationModification = 3 }

    public class Field : WidgetAnnotation
    {
        private PdfAcroField _source;
        private string _partialName;

        public Field() { }

        public Field(Page page, Rectangle rect) : base(page)
        {
            Rect = rect;
        }

        public Field(Document document, Rectangle rect) : this((Page)null, rect) { }

        /// <summary>A field read before (a save reopens the PDF) keeps its object, now on the new source.</summary>
        internal static Field FromPdfSharp(Document document, PdfAcroField source, Field previous = null)
        {
            if (previous != null)
            {
                previous._source = source;
                return previous;
            }
            Field field;
            switch (source)
            {
                case PdfCheckBoxField checkBox: field = new CheckboxField { Checked = checkBox.Checked }; break;
                case PdfComboBoxField _:
                case PdfListBoxField _: field = new ChoiceField(); break;
                case PdfPushButtonField _: field = new ButtonField(); break;
                case PdfRadioButtonField _: field = new RadioButtonField((Page)null); break;
                default: field = new TextBoxField(); break;
            }
            field._source = source;
            field._partialName = source.Name;
            field.FullName = source.Name;
            if (!(field is CheckboxField)) field.Value = TextOf(source);
            field.ReadOnly = source.ReadOnly;
            // The 1-based number of the page whose annotations hold the field's widget (the field itself or its first kid).
            PdfSharp.Pdf.PdfItem widget = source.Elements.GetArray("/Kids")?.Elements.GetObject(0) ?? source;
            field.PageIndex = document.Pdf.Pages.Cast<PdfSharp.Pdf.PdfPage>().ToList().FindIndex(page =>
                page.Elements.GetArray("/Annots")?.Elements.Any(a => (a as PdfSharp.Pdf.Advanced.PdfReference)?.Value == widget) == true) + 1;
            return field;
        }

        private static string TextOf(PdfAcroField source) => source.Value is PdfSharp.Pdf.PdfString text ? text.Value : source.Value?.ToString()?.Trim('(', ')');

        /// <summary>Writes the read-only flag and a changed value (a cleared one without /V); True when a text value changed.</summary>
        internal bool WriteBack()
        {
            if (_source == null) return false;
            if (_source.ReadOnly != ReadOnly) _source.ReadOnly = ReadOnly;
            switch (_source)
            {
                case PdfCheckBoxField checkBox when this is CheckboxField box: checkBox.Checked = box.Checked; break;
                case PdfTextField text when Value != TextOf(text):
                    if (Value == null) text.Elements.Remove(PdfAcroField.Keys.V);
                    else text.Elements.SetString(PdfAcroField.Keys.V, Value);
                    return true;
            }
            return false;
        }

        public string PartialName
        {
            get => _partialName ?? FullName?.Split('.').Last();
            set => _partialName = value;
        }

        public virtual string Value { get; set; }
        public Field Parent { get; set; }
    }

    public class TextBoxField : Field
    {
        public TextBoxField() { }
        public TextBoxField(Page page, Rectangle rect) : base(page, rect) { }
    }

    public class CheckboxField : Field
    {
        public CheckboxField() { }
        public CheckboxField(Page page, Rectangle rect) : base(page, rect) { }
        public bool Checked { get; set; }
        public BoxStyle Style { get; set; }
    }

    public class ButtonField : Field
    {
        public ButtonField() { }
        public ButtonField(Page page, Rectangle rect) : base(page, rect) { }
        public string NormalCaption { get; set; }
    }

    public class Option
    {
        public Option(string name)
        {
            Name = name;
            Value = name;
        }

        public string Name { get; set; }
        public string Value { get; set; }
    }

    public class OptionCollection : Collection<Option>
    {
        public new Option this[int index] => base[index - 1];
    }

    public class ChoiceField : Field
    {
        public OptionCollection Options { get; } = new OptionCollection();

        /// <summary>1-based index of the selected option; 0 or below for none.</summary>
        public int Selected { get; set; }

        public int[] SelectedItems { get; set; } = new int[0];

        public override string Value
        {
            get => Selected >= 1 && Selected <= Options.Count ? Options[Selected].Value : base.Value;
            set
            {
                base.Value = value;
                Option option = Options.FirstOrDefault(o => o.Value == value || o.Name == value);
                Selected = option == null ? 0 : ((Collection<Option>)Options).IndexOf(option) + 1;
            }
        }
    }

    public class ListBoxField : ChoiceField { }

    public class ComboBoxField : ChoiceField { }

    public class RadioButtonOptionField : Field
    {
        public RadioButtonOptionField(Page page, Rectangle rect) : base(page, rect) { }
        public string OptionName { get; set; }
        public BoxStyle Style { get; set; }
    }

    public class RadioButtonField : ChoiceField
    {
        public RadioButtonField(Page page)
        {
            PageIndex = page?.Number ?? 0;
        }

        public RadioButtonField(Document document) { }

        public List<RadioButtonOptionField> Items { get; } = new List<RadioButtonOptionField>();

        public void Add(RadioButtonOptionField option)
        {
            Items.Add(option);
            Options.Add(new Option(option.OptionName ?? option.Name));
        }
    }

    public abstract class Signature
    {
        public string Reason { get; set; }
        public string Location { get; set; }
        public string ContactInfo { get; set; }
        public DateTime Date { get; set; } = DateTime.Now;
        public bool ShowProperties { get; set; } = true;
    }

    /// <summary>A PKCS#7 signature from a certificate file; nothing is signed cryptographically here.</summary>
    public class PKCS7 : Signature
    {
        public PKCS7(string pfx, string password)
        {
            Certificate = System.IO.File.ReadAllBytes(pfx);
        }

        public PKCS7(System.IO.Stream pfx, string password)
        {
            using (System.IO.MemoryStream memory = new System.IO.MemoryStream())
            {
                pfx.CopyTo(memory);
                Certificate = memory.ToArray();
            }
        }

        internal byte[] Certificate { get; }
    }

    public class DocMDPSignature
    {
        public DocMDPSignature(Signature signature, DocMDPAccessPermissions accessPermissions)
        {
            Signature = signature;
            AccessPermissions = accessPermissions;
        }

        public Signature Signature { get; }
        public DocMDPAccessPermissions AccessPermissions { get; }
    }
}
