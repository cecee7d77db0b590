/// WPDLLInt.cs
///
/// The TextDynamic editor control. The native engine (WPTDynamic.dll) cannot run here, so the control
/// creates and hosts the stand-in engine's two managed editors (stubs/TextDynamic, WPMemoEditor) and
/// hands their interfaces to IWPMemo; the engine's callbacks reach the control through Events as before.

using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace WPDynamic
{
  public delegate void WPLoadTextEvent(object Sender, int Editor, string filename);
  public delegate void WPFieldGetTextEvent(object Sender, int Editor, string FieldName, IWPFieldContents Contents);
  public delegate void WPReportStateEvent(object Sender, string Name, int State, IWPReportBand Band, ref bool Abort);
  public delegate void WPButtonClickEvent(object Sender, int Editor, IWPDllButton Def);
  public delegate void WPErrorEvent(object Sender, int Group, int Nr, string Msg);
  public delegate void WPFieldEnterEvent(object Sender, int Editor, string FieldName, IWPTextObj Field);
  public delegate void WPFieldLeaveEvent(object Sender, int Editor, string FieldName, IWPTextObj Field, ref bool Abort);
  public delegate void WPTextObjectGetTextEvent(object Sender, int Editor, int CurrPage, IWPTextObj Obj);
  public delegate void WPHyperlinkEvent(object Sender, int Editor, string URL, IWPTextObj TextObj);
  public delegate void WPEditorEvent(object Sender, int Editor);
  public delegate void WPEditorIntEvent(object Sender, int Editor, int Value);
  public delegate void WPQueryDragEvent(object Sender, ref bool DefaultAction);
  public delegate void WPBeforeOverwriteFileEvent(object Sender, int Editor, string filename, bool OnlySelection, ref bool Abort);
  public delegate void WPClickCreateHeaderFooterEvent(object Sender, int Editor, int Kind, ref int Range);
  public delegate void WPChangeViewModeEvent(object Sender, int Editor, int AutoZoom, int Zooming);
  public delegate void WPTextObjectMouseEvent(object Sender, int Editor, int State, IWPTextObj TextObj, ref bool Ignore);
  public delegate void WPInitializeParEvent(object Sender, int Editor, IWPParInterface Paragraph);
  public delegate void WPLoadExtStringEvent(object Sender, int Editor, string LoadPath, string URL, object DataStream, ref bool Ok);
  public delegate void WPLoadExtImageEvent(object Sender, int Editor, string LoadPath, string URL, IWPTextObj TextObj, ref bool Ok);
  public delegate void WPBeforeSaveImageEvent(object Sender, int Editor, IWPTextWriter Writer, IWPTextObj TextObject, ref bool DontSave);
  public delegate void WPCompleteWordEvent(object Sender, int Editor, ref byte LastChar);
  public delegate void WPPaintWatermarkEvent(object Sender, int Editor, int Mode, Graphics G, int X, int Y, int X1, int Y1, int Xres, int Yres);
  public delegate void WPGetSpecialTextEvent(object Sender, int Editor, int PageNr, DataBlockKind Kind, ref int SelectedID);
  public delegate void WPMeasurePageEvent(object Sender, int Editor, int PageNr, IWPMeasurePageParam Size);
  public delegate void WPAfterSaveImageEvent(object Sender, int Editor, IWPTextObj TextObj);
  public delegate void WPMouseDownWordEvent(object Sender, int Editor, int Button, int Shift, int X, int Y, IWPParInterface Paragraph, int PosInPar, int Count);
  public delegate void WPShowHintEvent(object Sender, int X, int Y, string Hint, ref bool Ignore);
  public delegate void WPChangingTextEvent(object Sender, int Editor, ref bool AllowChange);
  public delegate void WPEnumParOrStyleEvent(object Sender, bool IsControlPar, int StartPos, int Count, IWPParInterface ParText, IWPAttrInterface ParAttr, int EventParam, ref bool Abort);
  public delegate void WPEnumTextObjEvent(object Sender, TextObjTypes ObjType, string Name, string Command, IWPTextObj Obj, int EventParam, ref bool Abort);
  public delegate void WPEnumDataBlocksEvent(object Sender, IWPDataBlock DataBlock, int EventParam);
  public delegate void WPCreateNewCellEvent(object Sender, int ColNr, int RowNr, IWPParInterface CellText, IWPAttrInterface CellAttr, int EventParam, ref bool AbortAtRowEnd);
  public delegate void WPUpdateGUIEvent(object Sender, int Editor, int UpdateFlags, int StateFlags, int PageNr, int PageCount, int LineNr);
  public delegate void WPReadFormulaVarEvent(object Sender, string Name, IWPReportBand BandContext, int CountInGroup, out double Value);

  /// <summary>
  /// Supplies the editor that a WPAMenuItem works on.
  /// </summary>
  public interface IGetCurrEditor
  {
    WPDLLInt CurrEdit();
  }

  /// <summary>
  /// The editor control: editor 1 (Memo) and, in a two-editor mode, editor 2 (Memo2) below it.
  /// </summary>
  [Designer(typeof(wptextdynamicDesigner))]
  public class WPDLLInt : Control
  {
    readonly WPMemoEditor editor1, editor2;
    readonly IWPMemo memo1, memo2;
    WPReport report;
    string textFormat = "";
    int borderWidth;

    // Raised by Events for the engine's callbacks.
    internal WPLoadTextEvent eOnLoadText;
    internal WPFieldGetTextEvent eOnFieldGetText;
    internal WPReportStateEvent eOnReportState;
    internal WPButtonClickEvent eOnButtonClick;
    internal WPErrorEvent eOnError;
    internal WPFieldEnterEvent eOnFieldEnter;
    internal WPFieldLeaveEvent eOnFieldLeave;
    internal WPTextObjectGetTextEvent eOnTextObjectGetText;
    internal WPHyperlinkEvent eOnHyperlink;
    internal WPEditorEvent eOnChangePosition;
    internal WPEditorEvent eOnChangeSelection;
    internal WPEditorIntEvent eOnUndoChange;
    internal WPQueryDragEvent eOnQueryDrag;
    internal WPEditorIntEvent eOnNotify;
    internal WPEditorEvent eOnClear;
    internal WPBeforeOverwriteFileEvent eOnBeforeOverwriteFile;
    internal WPClickCreateHeaderFooterEvent eOnClickCreateHeaderFooter;
    internal WPChangeViewModeEvent eOnChangeViewMode;
    internal WPEditorIntEvent eOnClickPage;
    internal WPTextObjectMouseEvent eOnTextObjectMouse;
    internal WPInitializeParEvent eOnInitializePar;
    internal WPLoadExtStringEvent eOnLoadExtString;
    internal WPLoadExtImageEvent eOnLoadExtImage;
    internal WPBeforeSaveImageEvent eOnBeforeSaveImage;
    internal WPCompleteWordEvent eOnCompleteWord;
    internal WPPaintWatermarkEvent eOnPaintWatermark;
    internal WPGetSpecialTextEvent eOnGetSpecialText;
    internal WPMeasurePageEvent eOnMeasurePage;
    internal WPAfterSaveImageEvent eOnAfterSaveImage;
    internal WPMouseDownWordEvent eOnMouseDownWord;
    internal WPShowHintEvent eOnShowHint;
    internal WPChangingTextEvent eOnChangingText;
    internal WPEnumParOrStyleEvent eOnEnumParOrStyle;
    internal WPEnumTextObjEvent eOnEnumTextObj;
    internal WPEnumDataBlocksEvent eOnEnumDataBlocks;
    internal WPCreateNewCellEvent eOnCreateNewCell;
    internal WPUpdateGUIEvent eOnUpdateGUI;
    internal WPReadFormulaVarEvent eOnReadFormulaVar;

    public WPDLLInt()
    {
      Events events = new Events(this);
      editor1 = new WPMemoEditor(1, events);
      editor2 = new WPMemoEditor(2, events);
      editor2.Box.Dock = DockStyle.Bottom;
      editor2.Box.Visible = false;
      // Docking runs from the last control added, so editor 2 takes the bottom and editor 1 fills the rest.
      Controls.Add(editor1.Box);
      Controls.Add(editor2.Box);
      memo1 = new IWPMemo(this, 1);
      memo2 = new IWPMemo(this, 2);
      Size = new Size(300, 200);
    }

    /// <summary>The field of a merge asks for its text.</summary>
    public event WPFieldGetTextEvent OnFieldGetText { add { eOnFieldGetText += value; } remove { eOnFieldGetText -= value; } }
    /// <summary>A report band starts (0), ends (1) or a record starts (8).</summary>
    public event WPReportStateEvent OnReportState { add { eOnReportState += value; } remove { eOnReportState -= value; } }
    public event WPShowHintEvent OnShowHint { add { eOnShowHint += value; } remove { eOnShowHint -= value; } }
    public event WPUpdateGUIEvent OnUpdateGUI { add { eOnUpdateGUI += value; } remove { eOnUpdateGUI -= value; } }

    /// <summary>The editor that was entered last (1 or 2).</summary>
    public int ActiveEditor { get; set; } = 1;
    /// <summary>The editor that raised the event being handled.</summary>
    public int EventEditor { get; set; }

    public IWPMemo Memo { get { return memo1; } }
    public IWPMemo Memo2 { get { return memo2; } }
    public IWPMemo CurrMemo { get { return ActiveEditor == 2 ? memo2 : memo1; } }

    /// <summary>The stand-in engine's interface for IWPMemo (instead of the native window's).</summary>
    internal IWPMemoInt StandInMemo(int Editor)
    {
      return Editor == 2 ? editor2 : editor1;
    }

    internal void _NotDefinedInterface(string Name)
    {
      throw new EWPCanntoGetInterface("The editor has no " + Name + " interface.");
    }

    /// <summary>The managed editors need no licence; name and key are kept as the wrapper keeps them.</summary>
    public void EditorStart(string LicName, string LicKey)
    {
      DLLWrap.sLicName = LicName;
      DLLWrap.sLicKey = LicKey;
    }

    /// <summary>Mode 0 shows editor 1 only; any other mode shows editor 2 below it.</summary>
    public void SetEditorMode(EditorMode Mode, EditorXMode XMode, EditorGUI GUI1, EditorGUI GUI2)
    {
      editor2.Box.Visible = (int)Mode != 0;
      editor2.Box.Height = ClientSize.Height / 2;
    }

    /// <summary>The layout files describe the native toolbars, which the stand-in does not draw.</summary>
    public void SetLayout(string FileName, string LayoutName)
    {
    }

    public void SetLayout(string FileName, string LayoutName, string Panel1, string Panel2, string Panel3)
    {
    }

    /// <summary>The numbered control commands (toolbar colours, drag answers) concern the native window only.</summary>
    public int Command(int ComID, int Param1, int Param2)
    {
      return 0;
    }

    public IWPCharacterAttr SpecialTextAttr(SpecialTextSel Select)
    {
      return CurrMemo.SpecialTextAttr(Select);
    }

    public bool wpaProcess(string wpaName, string param)
    {
      return CurrMemo.wpaProcess(wpaName, param);
    }

    public int wpaGetID(string Name)
    {
      return CurrMemo.wpaGetID(Name);
    }

    public bool wpaExec(int wpaID, string param)
    {
      return CurrMemo.wpaExec(wpaID, param);
    }

    public byte[] wpaGetFlags(int Mode)
    {
      return Array.ConvertAll(CurrMemo.wpaGetFlags().ToCharArray(), c => (byte)c);
    }

    public void ReleaseInt(IWPMemo m)
    {
      if (m != memo1 && m != memo2) m.Dispose();
    }

    public void Reformat()
    {
      CurrMemo.Reformat();
    }

    public bool ShowHints { get; set; }

    public int BorderWidth
    {
      get { return borderWidth; }
      set { borderWidth = value; Padding = new Padding(value); }
    }

    /// <summary>The format of Text2 ("" or AUTO = RTF).</summary>
    public string TextFormat
    {
      get { return textFormat; }
      set { textFormat = value ?? ""; }
    }

    /// <summary>The text of editor 1 in TextFormat.</summary>
    public string Text2
    {
      get { return memo1.SaveToString(false, textFormat); }
      set { memo1.LoadFromString(value ?? "", false, textFormat); }
    }

    /// <summary>The mail of the current editor's text.</summary>
    public IWPMapi MAPI
    {
      get { return new WPMapi(ActiveEditor == 2 ? editor2 : editor1); }
    }

    /// <summary>The report: editor 1 holds the template, editor 2 gets the result.</summary>
    public IWPReport Report
    {
      get { return report ?? (report = new WPReport(editor1, editor2)); }
    }

    protected override void OnResize(EventArgs e)
    {
      base.OnResize(e);
      if (editor2 != null && editor2.Box.Visible) editor2.Box.Height = ClientSize.Height / 2;
    }

    // Raise the control's own events for the engine's callbacks (called by Events).
    internal void _OnClick(EventArgs e) { OnClick(e); }
    internal void _OnDoubleClick(EventArgs e) { OnDoubleClick(e); }
    internal void _OnEnter(EventArgs e) { OnEnter(e); }
    internal void _OnLeave(EventArgs e) { OnLeave(e); }
    internal void _OnKeyDown(KeyEventArgs e) { OnKeyDown(e); }
    internal void _OnKeyPress(KeyPressEventArgs e) { OnKeyPress(e); }
    internal void _OnKeyUp(KeyEventArgs e) { OnKeyUp(e); }
    internal void _OnMouseDown(MouseEventArgs e) { OnMouseDown(e); }
    internal void _OnMouseMove(MouseEventArgs e) { OnMouseMove(e); }
    internal void _OnMouseUp(MouseEventArgs e) { OnMouseUp(e); }
    internal void _OnTextChanged(EventArgs e) { OnTextChanged(e); }
  }

  /// <summary>
  /// 004's files release each interface the engine hands out with Marshal.ReleaseComObject. The stand-in
  /// engine's interfaces are managed objects, which the interop Marshal refuses; this Marshal, which the
  /// files of namespace WPDynamic find first, releases COM objects as before and leaves managed ones alone.
  /// </summary>
  internal static class Marshal
  {
    public static int ReleaseComObject(object o)
    {
      if (o == null || !System.Runtime.InteropServices.Marshal.IsComObject(o)) return 0;
      return System.Runtime.InteropServices.Marshal.ReleaseComObject(o);
    }

    public static int SizeOf(object structure)
    {
      return System.Runtime.InteropServices.Marshal.SizeOf(structure);
    }

    public static object GetTypedObjectForIUnknown(IntPtr pUnk, Type t)
    {
      return System.Runtime.InteropServices.Marshal.GetTypedObjectForIUnknown(pUnk, t);
    }
  }
}
