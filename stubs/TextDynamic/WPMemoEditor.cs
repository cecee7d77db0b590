// Stand-in for the TextDynamic word-processor engine: one editor ("memo") over a RichTextBox.
// It holds the text, loads and saves RTF, plain text and (save only) HTML, keeps named texts (RTFData),
// and holds merge fields: a field stands in the text as «name». MergeText asks OnFieldGetText for each
// field and shows the answers; the text with its fields is kept until the merged text is edited.
// Page layout, labels, dialogs, toolbars and printing of the native engine are not carried.

using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Net;
using System.Runtime.CompilerServices;
using System.Text;
using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace WPDynamic
{
  public class WPMemoEditor : IWPMemoInt
  {
    const string FirstData = "@@FIRST@@";
    static readonly Regex FieldPattern = new Regex("«([^«»\r\n]*)»");
    static readonly string[] Actions = { "Copy", "Cut", "Paste", "New", "Close", "Open", "Save", "DiaSAVEAS", "InsertDATE", "InsertTIME", "InsertTextFieldPAGE", "zoom100" };

    public readonly RichTextBox Box = new RichTextBox();
    public readonly int Number;
    internal readonly IWPDLLIntEvents Events;

    string source;                     // the text with its fields while merged values are shown, else null
    Dictionary<int, string> merged;    // merged value by field number (order in the text)
    bool showing;                      // true while the engine itself replaces the shown text
    readonly Dictionary<string, string> rtfData = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase) { { FirstData, "" } };
    string currentData = FirstData;
    readonly Dictionary<int, bool> specialHidden = new Dictionary<int, bool>();
    int specialSel;
    readonly Cursor cursor;
    readonly Attr currAttr, currSelAttr;
    readonly CharacterAttr specialAttr;
    readonly PageSizeDef pageSize;
    readonly LabelDefinition labelDef = new LabelDefinition();

    public WPMemoEditor(int Number, IWPDLLIntEvents Events)
    {
      this.Number = Number;
      this.Events = Events;
      cursor = new Cursor(this);
      currAttr = new Attr(this);
      currSelAttr = new Attr(this);
      specialAttr = new CharacterAttr(this);
      pageSize = new PageSizeDef(this);
      Box.Dock = DockStyle.Fill;
      Box.HideSelection = false;
      Box.TextChanged += (s, e) => { if (!showing) { source = null; merged = null; } Events.OnChangeText(Number); };
      Box.Enter += (s, e) => Events.OnEnterEditor(Number);
      // A click gives the editor the keyboard focus, as the engine's own editor does: under Mono, once a
      // modal dialog has closed, a click on a RichTextBox no longer gives it the focus (a TextBox still takes it).
      Box.MouseDown += (s, e) => Box.Focus();
      Box.SelectionChanged += (s, e) => UpdateGUI();
      Box.VisibleChanged += (s, e) => { if (Box.Visible) UpdateGUI(); };
    }

    /// <summary>Tells the host the caret's line, on a selection change, when a text is loaded and when the editor is shown.</summary>
    void UpdateGUI()
    {
      Events.OnUpdateGUI(Number, 0, 2, 1, 1, Box.GetLineFromCharIndex(Box.SelectionStart) + 1);
    }

    static NotSupportedException NotCarried([CallerMemberName] string member = "")
    {
      return new NotSupportedException("The TextDynamic stand-in does not carry " + member + ".");
    }

    // ---- text, formats and fields ----

    /// <summary>The document as RTF, with its fields (also while merged values are shown).</summary>
    internal string SourceRtf { get { return source ?? Box.Rtf; } }

    static void Put(RichTextBox b, string data, bool rtf)
    {
      if (rtf) SetRtf(b, data); else b.Text = data;
    }

    static readonly bool OnMono = Type.GetType("Mono.Runtime") != null;

    /// <summary>Mono's RichTextBox reads the RTF's last \par as one more line; that line is taken off again.</summary>
    static void TrimMonoPar(RichTextBox b)
    {
      if (OnMono && b.Text.EndsWith("\n"))
      {
        b.Select(b.TextLength - 1, 1);
        b.SelectedText = "";
      }
    }

    static void SetRtf(RichTextBox b, string rtf)
    {
      b.Rtf = rtf;
      TrimMonoPar(b);
    }

    /// <summary>Appends RTF text as a new paragraph (the stand-in has no pages, so a page break is a paragraph break).</summary>
    internal static void AppendRtf(RichTextBox b, string rtf)
    {
      if (b.TextLength > 0)
      {
        b.Select(b.TextLength, 0);
        b.SelectedText = "\n";
      }
      b.Select(b.TextLength, 0);
      b.SelectedRtf = rtf;
      TrimMonoPar(b);
    }

    static bool IsRtf(string data, string format)
    {
      return !IsText(format) && data.StartsWith(@"{\rtf");
    }

    static bool IsText(string format)
    {
      string f = (format ?? "").ToUpperInvariant();
      return f == "ANSI" || f == "TXT" || f == "TEXT" || f == "UNICODE";
    }

    static bool IsHtml(string format)
    {
      string f = (format ?? "").ToUpperInvariant();
      return f == "HTML" || f == "HTM";
    }

    static string FormatOfFile(string filename, string format)
    {
      if (!string.IsNullOrEmpty(format) && !string.Equals(format, "AUTO", StringComparison.OrdinalIgnoreCase)) return format;
      string ext = Path.GetExtension(filename).TrimStart('.');
      return ext.Equals("txt", StringComparison.OrdinalIgnoreCase) ? "ANSI" : ext;
    }

    internal static string Html(string text)
    {
      var sb = new StringBuilder("<html><body>");
      foreach (string line in text.Replace("\r\n", "\n").Split('\n'))
        sb.Append("<p>").Append(WebUtility.HtmlEncode(line)).Append("</p>");
      return sb.Append("</body></html>").ToString();
    }

    /// <summary>Shows a new document (no merged values).</summary>
    internal void SetDocument(string data, bool rtf)
    {
      showing = true;
      try { Put(Box, data, rtf); }
      finally { showing = false; }
      source = null;
      merged = null;
    }

    void ShowMerged(string rtf)
    {
      showing = true;
      try { SetRtf(Box, rtf); }
      finally { showing = false; }
    }

    string Export(bool OnlySelection, string Format)
    {
      using (var b = new RichTextBox())
      {
        RichTextBox from = Box;
        if (!OnlySelection && source != null) { SetRtf(b, source); from = b; }
        if (IsText(Format)) return OnlySelection ? from.SelectedText : from.Text;
        if (IsHtml(Format)) return Html(OnlySelection ? from.SelectedText : from.Text);
        return OnlySelection ? from.SelectedRtf : from.Rtf;
      }
    }

    bool Import(string Data, bool Insert, string Format)
    {
      bool rtf = IsRtf(Data, Format);
      if (!Insert) SetDocument(Data, rtf);
      else if (rtf) Box.SelectedRtf = Data;
      else Box.SelectedText = Data;
      return true;
    }

    /// <summary>Replaces each field of the RTF text by value(number, name, shown text).</summary>
    internal static string Merge(string rtf, Func<int, string, string, string> value)
    {
      using (var b = new RichTextBox())
      {
        SetRtf(b, rtf);
        MatchCollection found = FieldPattern.Matches(b.Text);
        var values = new string[found.Count];
        for (int i = 0; i < found.Count; i++) values[i] = value(i, found[i].Groups[1].Value, found[i].Value);
        for (int i = found.Count - 1; i >= 0; i--)
        {
          b.Select(found[i].Index, found[i].Length);
          b.SelectedText = values[i];
        }
        return b.Rtf;
      }
    }

    /// <summary>Asks OnFieldGetText for a field's text; a field left alone keeps its shown text.</summary>
    internal string AskField(string name, string shown)
    {
      var contents = new FieldContents { StringValue = shown };
      Events.OnFieldGetText(Number, name, contents);
      return contents.StringValue ?? "";
    }

    /// <summary>Merges the fields named FieldName, or all fields when it is empty.</summary>
    public void MergeText(string FieldName)
    {
      if (source == null) { source = Box.Rtf; merged = new Dictionary<int, string>(); }
      ShowMerged(Merge(source, (i, name, shown) =>
      {
        if (string.IsNullOrEmpty(FieldName) || name == FieldName) merged[i] = AskField(name, shown);
        string v;
        return merged.TryGetValue(i, out v) ? v : shown;
      }));
    }

    // ---- named texts (RTFData): "@@FIRST@@" is the document ----

    public void RTFDataAdd(string Name, string Caption)
    {
      if (!rtfData.ContainsKey(Name)) rtfData[Name] = "";
    }

    public bool RTFDataSelect(string Name)
    {
      string data;
      if (!rtfData.TryGetValue(Name, out data)) return false;
      rtfData[currentData] = SourceRtf;
      currentData = Name;
      SetDocument(rtfData[Name], IsRtf(rtfData[Name], ""));
      return true;
    }

    public void RTFDataDelete(string Name)
    {
      if (string.Equals(Name, FirstData, StringComparison.OrdinalIgnoreCase)) return;
      if (string.Equals(Name, currentData, StringComparison.OrdinalIgnoreCase)) RTFDataSelect(FirstData);
      rtfData.Remove(Name);
    }

    /// <summary>Appends the shown text to a named text (Options 1, a page break before it, is a paragraph break here).</summary>
    public void RTFDataAppendTo(string Name, int Options)
    {
      string data;
      if (!rtfData.TryGetValue(Name, out data)) return;
      using (var b = new RichTextBox())
      {
        Put(b, data, IsRtf(data, ""));
        AppendRtf(b, Box.Rtf);
        rtfData[Name] = b.Rtf;
      }
    }

    // ---- load and save ----

    public string Text { get { return Box.Text; } set { SetDocument(value ?? "", false); } }
    public string SelText { get { return Box.SelectedText; } set { Box.SelectedText = value; } }
    public string TextReadFormat { get; set; } = "AUTO";
    public string TextWriteFormat { get; set; } = "AUTO";
    public string DefaultIOFormat { get; set; } = "AUTO";
    public string LastFileName { get; set; } = "";
    public string InitialDir { get; set; } = "";

    public bool LoadFromFile(string filename, bool Insert, string FormatStr)
    {
      if (!File.Exists(filename)) return false;
      Import(File.ReadAllText(filename, Encoding.Default), Insert, FormatOfFile(filename, FormatStr));
      if (!Insert) LastFileName = filename;
      Events.OnLoadText(Number, filename);
      UpdateGUI();
      return true;
    }

    public bool SaveToFile(string filename, bool OnlySelection, string FormatStr)
    {
      File.WriteAllText(filename, Export(OnlySelection, FormatOfFile(filename, FormatStr)), Encoding.Default);
      if (!OnlySelection) { LastFileName = filename; Box.Modified = false; }
      return true;
    }

    public bool LoadFromString(string Data, bool Insert, string FormatStr)
    {
      return Import(Data ?? "", Insert, FormatStr);
    }

    public string SaveToString(bool OnlySelection, string FormatStr)
    {
      return Export(OnlySelection, FormatStr);
    }

    public bool LoadFromVar(object Data, bool Insert, string FormatStr)
    {
      var bytes = Data as byte[];
      return Import(bytes != null ? Encoding.Default.GetString(bytes) : Convert.ToString(Data), Insert, FormatStr);
    }

    public object SaveToVar(bool OnlySelection, string FormatStr)
    {
      return Export(OnlySelection, FormatStr);
    }

    public bool LoadFromStream(object Stream, bool Insert, string FormatStr)
    {
      var s = Stream as Stream2WPStream;
      if (s == null) return false;
      return Import(new StreamReader(s.BaseStream, Encoding.Default).ReadToEnd(), Insert, FormatStr);
    }

    public bool SaveToStream(object Stream, bool OnlySelection, string FormatStr)
    {
      var s = Stream as Stream2WPStream;
      if (s == null) return false;
      byte[] bytes = Encoding.Default.GetBytes(Export(OnlySelection, FormatStr));
      s.BaseStream.Write(bytes, 0, bytes.Length);
      return true;
    }

    const string FileFilter = "Documents (*.rtf;*.txt)|*.rtf;*.txt|All files (*.*)|*.*";

    public bool Load(string InitPath, string Filter)
    {
      using (var dlg = new OpenFileDialog { InitialDirectory = InitPath, Filter = string.IsNullOrEmpty(Filter) ? FileFilter : Filter })
        return dlg.ShowDialog() == DialogResult.OK && LoadFromFile(dlg.FileName, false, DefaultIOFormat);
    }

    public bool Save(string InitPath, string Filter)
    {
      if (LastFileName == "") return SaveAs(InitPath, Filter);
      return SaveToFile(LastFileName, false, DefaultIOFormat);
    }

    public bool SaveAs(string InitPath, string Filter)
    {
      using (var dlg = new SaveFileDialog { InitialDirectory = InitPath, Filter = string.IsNullOrEmpty(Filter) ? FileFilter : Filter, FileName = LastFileName })
        return dlg.ShowDialog() == DialogResult.OK && SaveToFile(dlg.FileName, false, DefaultIOFormat);
    }

    public void Clear(bool KeepHeaderFooter, bool KeepStyles)
    {
      SetDocument("", false);
      Events.OnClear(Number);
    }

    // ---- editing ----

    public IWPTextCursor TextCursor { get { return cursor; } }
    public IWPAttrInterface CurrAttr { get { return currAttr; } }
    public IWPAttrInterface CurrSelAttr { get { return currSelAttr; } }
    public IWPPageSize PageSize { get { return pageSize; } }
    public IWPLabelDef LabelDef { get { return labelDef; } }

    /// <summary>Hands out the one character attribute and switches it to the given kind of special text.</summary>
    public IWPCharacterAttr SpecialTextAttr(SpecialTextSel Select)
    {
      specialSel = (int)Select;
      return specialAttr;
    }

    /// <summary>Command 10 switches the special-text attribute; 11 tells whether text is selected.</summary>
    public int TextCommand(int ComID, int paramA, int paramB)
    {
      if (ComID == 10) specialSel = paramA;
      if (ComID == 11) return Box.SelectionLength > 0 ? 1 : 0;
      return 0;
    }

    /// <summary>The engine's numbered string commands are not carried; the empty answer reports no message.</summary>
    public string TextCommandStr(int ComID, int param, string StrParam)
    {
      return "";
    }

    public void CopyToClipboard() { Box.Copy(); }
    public void CutToClipboard() { Box.Cut(); }
    public void PasteFromClipboard() { Box.Paste(); }
    public void Reformat() { Box.Invalidate(); }
    public void ReformatAll(bool InitAll, bool Repaint) { if (Repaint) Box.Refresh(); }
    public void Activate() { Box.Focus(); }

    public bool wpaProcess(string wpaName, string param)
    {
      switch ((wpaName ?? "").ToLowerInvariant())
      {
        case "copy": Box.Copy(); return true;
        case "cut": Box.Cut(); return true;
        case "paste": Box.Paste(); return true;
        case "new":
        case "close": Clear(false, false); LastFileName = ""; return true;
        case "open": return Load(InitialDir, "");
        case "save": return Save(InitialDir, "");
        case "diasaveas": return SaveAs(InitialDir, "");
        case "insertdate": Box.SelectedText = DateTime.Now.ToShortDateString(); return true;
        case "inserttime": Box.SelectedText = DateTime.Now.ToShortTimeString(); return true;
        case "inserttextfieldpage": cursor.InputField("PAGE", "", false); return true;
        case "zoom100": Zooming = 100; return true;
        default: return false;
      }
    }

    public int wpaGetID(string Name)
    {
      return Array.FindIndex(Actions, a => string.Equals(a, Name, StringComparison.OrdinalIgnoreCase));
    }

    public bool wpaExec(int wpaID, string param)
    {
      return wpaID >= 0 && wpaID < Actions.Length && wpaProcess(Actions[wpaID], param);
    }

    /// <summary>One character per action: 1 = enabled.</summary>
    public string wpaGetFlags()
    {
      return new string((char)1, Actions.Length);
    }

    /// <summary>The stand-in has none of the engine's dialogs.</summary>
    public bool ShowDialog(DialogID DialogID, string Param1, string Param2)
    {
      return false;
    }

    // ---- view ----

    public LayoutMode LayoutMode { get; set; }
    public AutoZoom AutoZoom { get; set; }
    public int Zooming
    {
      get { return (int)Math.Round(Box.ZoomFactor * 100); }
      set { Box.ZoomFactor = Math.Max(10, value) / 100f; }
    }
    public int CurrentZooming { get { return Zooming; } }
    public bool Modified { get { return Box.Modified; } set { Box.Modified = value; } }
    public bool Readonly { get { return Box.ReadOnly; } set { Box.ReadOnly = value; } }
    public bool WordWrap { get { return Box.WordWrap; } set { Box.WordWrap = value; } }
    public bool Hidden { get { return !Box.Visible; } set { Box.Visible = !value; } }
    public bool Focussed { get { return Box.Focused; } set { if (value) Box.Focus(); } }
    public bool ShowFields { get; set; } = true;
    public int ColorPaper { get { return ColorTranslator.ToWin32(Box.BackColor); } set { Box.BackColor = ColorTranslator.FromWin32(value); } }
    public int ColorDesktop { get; set; }
    public int ColorHighlight { get; set; }
    public int ColorHighlightText { get; set; }
    public void ClientToScreen(ref int X, ref int Y) { Point p = Box.PointToScreen(new Point(X, Y)); X = p.X; Y = p.Y; }
    public void ScreenToClient(ref int X, ref int Y) { Point p = Box.PointToClient(new Point(X, Y)); X = p.X; Y = p.Y; }

    // ---- not carried by the stand-in ----

    public int EditingMode { get { throw NotCarried(); } set { throw NotCarried(); } }
    public EditorGUI GUIMode { get { throw NotCarried(); } set { throw NotCarried(); } }
    public int TopOffset { get { throw NotCarried(); } set { throw NotCarried(); } }
    public bool FormCompletion { get { throw NotCarried(); } set { throw NotCarried(); } }
    public IWPParInterface CurrPar { get { throw NotCarried(); } }
    public IWPAttrInterface CurrParAttr { get { throw NotCarried(); } }
    public IWPParInterface CurrStyle { get { throw NotCarried(); } }
    public IWPAttrInterface CurrStyleAttr { get { throw NotCarried(); } }
    public IWPTextObj CurrObj { get { throw NotCarried(); } }
    public IWPTextObj CurrSelObj { get { throw NotCarried(); } }
    public IWPPrintParameter PrintParameter { get { throw NotCarried(); } }
    public IWPDataBlock ActiveText { get { throw NotCarried(); } }
    public IWPPageSizeList PageSizeList { get { throw NotCarried(); } }
    public IWPAttrInterface DefaultAttr { get { throw NotCarried(); } }
    public IWPReportBand CurrBand { get { throw NotCarried(); } }
    public IWPReportBand CurrGroup { get { throw NotCarried(); } }
    public int FindHeader(int Range, string Name) { throw NotCarried(); }
    public void GetXY(int Mode, ref int X, ref int Y) { throw NotCarried(); }
    public bool SavePageAsMetafile(int PageNr, string filename, int Options, int BackgroundColor) { throw NotCarried(); }
    public string GetRTFVariable(string Name) { throw NotCarried(); }
    public void SetRTFVariable(string Name, string Value) { throw NotCarried(); }
    public void SelectStyle(string StyleName) { throw NotCarried(); }
    public void DeleteStyle(string StyleName) { throw NotCarried(); }
    public int SetBProp(BPropSel Group, int ID, int Value) { throw NotCarried(); }
    public void AppendOtherText(int Mode) { throw NotCarried(); }
    public void DeletePage(int PageNr) { throw NotCarried(); }
    public void DeleteParWithCondition(int Condition) { throw NotCarried(); }
    public void DeleteTrailingSpaces(bool EmptyFields) { throw NotCarried(); }
    public void DeleteLeadingSpace(bool EmptyFields, bool InFirstPar) { throw NotCarried(); }
    public void Tables_WidthPC(bool Enable) { throw NotCarried(); }
    public void Tables_WidthFixed() { throw NotCarried(); }
    public int SetIProp(int ID, int Value) { throw NotCarried(); }
    public void DebugShowParProps() { throw NotCarried(); }
    public IWPDataBlock BlockFind(DataBlockKind Kind, DataBlockRange Range, string Name, int SectionID) { throw NotCarried(); }
    public IWPDataBlock BlockAdd(DataBlockKind Kind, DataBlockRange Range, string Name, int SectionID) { throw NotCarried(); }
    public IWPDataBlock BlockAppend(DataBlockKind Kind) { throw NotCarried(); }
    public void EnumParagraphs(bool OnlyActiveText, int EventParam) { throw NotCarried(); }
    public void EnumSelParagraphs(bool OnlyCompletePars, bool ControlParsToo, int EventParam) { throw NotCarried(); }
    public void EnumParStyles(int EventParam) { throw NotCarried(); }
    public int EnumTextObj(TextObjTypes ObjType, bool OnlyActiveText, string NameStartsWith, int EventParam) { throw NotCarried(); }
    public int PtrCommand(int PtrComID, int PtrValue, int param, string StrParam) { throw NotCarried(); }
    public void EnumParSiblings(bool FromStart, int EventParam) { throw NotCarried(); }
    public void Statistic(int Mode, out int Pages, out int Paragraphs, out int Lines, out int Tables, out int Rows,
                          out int Images, out int Words, out int Letters, out int Characters) { throw NotCarried(); }
    public void wpaSetFlags(int Start, int Count, string AllFlags) { throw NotCarried(); }
    public IWPTextObj GetObjAtXY(int X, int Y, int TypeMask, int Mode) { throw NotCarried(); }
    public int GetMouseXY(out int PageNr, out int PageX, out int PageY) { throw NotCarried(); }
    public bool GetPosAtXY(int X, int Y, int Mode, out int CPPos) { throw NotCarried(); }
    public IWPNumberStyle GetNumberStyle(int ID, int Mode, int Level) { throw NotCarried(); }
    public int GetPageAsMetafile(int PageNr, int Options) { throw NotCarried(); }
    public bool SelectFirstParGlobal() { throw NotCarried(); }
    public bool LoadEx(string InitPath, string Filter) { throw NotCarried(); }
    public bool InsertGraphicDialog(string InitPath, string Filter, bool AsLink, int PositionMode) { throw NotCarried(); }
    public int wpaCheck(string WPA) { throw NotCarried(); }
    public bool wpaGetCaption(int wpaID, ref string Name, ref string Caption, ref string Hint) { throw NotCarried(); }
    public bool wpaSetCaption(int wpaID, string Caption, string Hint) { throw NotCarried(); }
    public void Print() { throw NotCarried(); }
    public void PrintPages(int FromPage, int ToPage) { throw NotCarried(); }
    public int GetPageAsBitmap(int PageNr, string filename, int Xres, int Yres, int Mode) { throw NotCarried(); }
    public void SaveStyleSheet(string filename) { throw NotCarried(); }
    public int LoadStyleSheet(string filename) { throw NotCarried(); }
    public int PrepareAttachmentList(int Mode, string Path) { throw NotCarried(); }
    public string GetAttachment(int Index) { throw NotCarried(); }
    public void SaveNumberStyles(string filename) { throw NotCarried(); }
    public int LoadNumberStyles(string filename, int Mode) { throw NotCarried(); }
    public void SetInitialPath(int ID, string Value) { throw NotCarried(); }
    public string GetInitialPath(int ID) { throw NotCarried(); }
    public int SetXMLSchema(string Value, int Mode) { throw NotCarried(); }
    public string GetXMLTags(int Mode) { throw NotCarried(); }
    public int ActivateSyntaxHighlighter(int Mode, string param) { throw NotCarried(); }
    public int ShowContextMenu(int Mode) { throw NotCarried(); }
    public void InitHTMLMode(int Mode, string ParamStr, int param) { throw NotCarried(); }
    public int UpdateDialog(int DialogID, int ParmID, int IntValue, string StrValue, int Mode) { throw NotCarried(); }
    public void SetWYSIWYGMode(int Mode) { throw NotCarried(); }

    // ---- the parts the memo hands out ----

    class Cursor : IWPTextCursor
    {
      readonly WPMemoEditor m;
      public Cursor(WPMemoEditor memo) { m = memo; }
      public void InputField(string Name, string Caption, bool Protected) { m.Box.SelectedText = "«" + Name + "»"; }
      public void InputString(string Text, int Mode) { m.Box.SelectedText = Text; }
      public void InputPagebreak() { m.Box.SelectedText = "\n"; }
      public void InputSection(int Mode) { m.Box.SelectedText = "\n"; }
      public void SelectAll() { m.Box.SelectAll(); }
      public void SelectText(int Start, int Length) { m.Box.Select(Start, Length); }
    }

    class Attr : IWPAttrInterface
    {
      readonly WPMemoEditor m;
      public Attr(WPMemoEditor memo) { m = memo; }
      Font Current { get { return m.Box.SelectionFont ?? m.Box.Font; } }
      public void Clear() { m.Box.SelectionFont = m.Box.Font; m.Box.SelectionColor = m.Box.ForeColor; }
      public void SetFontface(string Name) { m.Box.SelectionFont = new Font(Name, Current.Size, Current.Style); }
      public void SetFontSize(float Size) { m.Box.SelectionFont = new Font(Current.FontFamily, Size, Current.Style); }
    }

    class CharacterAttr : IWPCharacterAttr
    {
      readonly WPMemoEditor m;
      public CharacterAttr(WPMemoEditor memo) { m = memo; }
      public bool Hidden
      {
        get { bool h; return m.specialHidden.TryGetValue(m.specialSel, out h) && h; }
        set { m.specialHidden[m.specialSel] = value; }
      }
    }

    /// <summary>Page width and margins in twips (-1 keeps a value); the text line is as wide as the page between its margins.</summary>
    class PageSizeDef : IWPPageSize
    {
      readonly WPMemoEditor m;
      int width = 11906, left = 1440, right = 1440;
      public PageSizeDef(WPMemoEditor memo) { m = memo; }
      public void SetPageWH(int Width, int Height, int MarginLeft, int MarginTop, int MarginRight, int MarginBottom)
      {
        if (Width >= 0) width = Width;
        if (MarginLeft >= 0) left = MarginLeft;
        if (MarginRight >= 0) right = MarginRight;
        m.Box.RightMargin = Math.Max(0, (width - left - right) / 15);
      }
    }

    /// <summary>The label sheet definition (held; the stand-in lays no labels out on a sheet).</summary>
    class LabelDefinition : IWPLabelDef
    {
      public bool Active { get; set; }
      public string Name { get; set; } = "";
      public string Caption { get; set; } = "";
      public bool UnitIsInch { get; set; }
      public float SheetWidth { get; set; } = 21f;
      public float SheetHeight { get; set; } = 29.7f;
      public float Top { get; set; }
      public float Left { get; set; }
      public float Right { get; set; }
      public float Bottom { get; set; }
      public float Horizontal { get; set; }
      public float Vertical { get; set; }
      public float LabelWidth { get; set; }
      public float LabelHeight { get; set; }
      public int RowCount { get; set; } = 1;
      public int ColumnCount { get; set; } = 1;
      public int StartNr { get; set; } = 1;
    }
  }

  class FieldContents : IWPFieldContents
  {
    public string StringValue { get; set; }
  }
}
