// Stand-in for the TextDynamic word-processor engine (the WPTDynInt interfaces of the native WPTDynamic.dll).
// The types the 004 wrapper and 002's word-processor screens name, with only the members they call,
// in the namespace those callers use. The engine behind them is WPMemoEditor (a RichTextBox).

using System;
using System.IO;

namespace WPDynamic
{
  // ---- enums (values that the callers pass as numbers keep their numbers) ----
  public enum EditorMode { }
  public enum EditorXMode { }
  [Flags]
  public enum EditorGUI
  {
    wpguiRuler = 1, wpguiVertScrollBar = 2, wpguiHorzScrollBar = 4, wpguiVertRuler = 8,
    wpguiPanelV1 = 16, wpguiPanelV2 = 32, wpguiPanelH1 = 64
  }
  public enum LayoutMode { }
  public enum AutoZoom { AutoZoomNone = 0 }
  public enum DialogID { }
  public enum SpecialTextSel { spt_merged, spt_labels }
  public enum TextObjTypes { }
  public enum BPropSel { }
  public enum BPropVal { }
  public enum DataBlockKind { }
  public enum DataBlockRange { }
  public enum WPErrNr { errNoErrorInterfaceReturn = 1 }

  /// <summary>Command record of the native editor's window message (004's IWPMemo.Memo).</summary>
  public struct TCOMEditDataCommand
  {
    public int ComID;
    public int Editor;
    public int ResultValue;
  }

  /// <summary>Hands a .NET stream to the editor's stream load and save.</summary>
  public class Stream2WPStream
  {
    public readonly Stream BaseStream;
    public Stream2WPStream(Stream aStream) { BaseStream = aStream; }
  }

  // ---- interfaces ----
  public interface IWPMemoInt
  {
    IWPTextCursor TextCursor { get; }
    int FindHeader(int Range, string Name);
    void GetXY(int Mode, ref int X, ref int Y);
    bool SavePageAsMetafile(int PageNr, string filename, int Options, int BackgroundColor);
    string GetRTFVariable(string Name);
    void SetRTFVariable(string Name, string Value);
    void SelectStyle(string StyleName);
    void DeleteStyle(string StyleName);
    IWPParInterface CurrPar { get; }
    IWPAttrInterface CurrParAttr { get; }
    IWPAttrInterface CurrAttr { get; }
    IWPAttrInterface CurrSelAttr { get; }
    IWPParInterface CurrStyle { get; }
    IWPAttrInterface CurrStyleAttr { get; }
    string Text { get; set; }
    string SelText { get; set; }
    string TextReadFormat { get; set; }
    string TextWriteFormat { get; set; }
    int SetBProp(BPropSel Group, int ID, int Value);
    bool LoadFromFile(string filename, bool Insert, string FormatStr);
    bool SaveToFile(string filename, bool OnlySelection, string FormatStr);
    bool LoadFromStream(object Stream, bool Insert, string FormatStr);
    bool SaveToStream(object Stream, bool OnlySelection, string FormatStr);
    bool LoadFromString(string Data, bool Insert, string FormatStr);
    string SaveToString(bool OnlySelection, string FormatStr);
    void ReformatAll(bool InitAll, bool Repaint);
    void Clear(bool KeepHeaderFooter, bool KeepStyles);
    IWPPageSize PageSize { get; }
    void Reformat();
    IWPTextObj CurrObj { get; }
    IWPTextObj CurrSelObj { get; }
    IWPCharacterAttr SpecialTextAttr(SpecialTextSel Select);
    void CopyToClipboard();
    void CutToClipboard();
    void PasteFromClipboard();
    void AppendOtherText(int Mode);
    void DeletePage(int PageNr);
    void DeleteParWithCondition(int Condition);
    void DeleteTrailingSpaces(bool EmptyFields);
    void DeleteLeadingSpace(bool EmptyFields, bool InFirstPar);
    void MergeText(string FieldName);
    string LastFileName { get; set; }
    void Tables_WidthPC(bool Enable);
    void Tables_WidthFixed();
    bool wpaProcess(string wpaName, string param);
    int SetIProp(int ID, int Value);
    int TextCommand(int ComID, int paramA, int paramB);
    void DebugShowParProps();
    void RTFDataAdd(string Name, string Caption);
    bool RTFDataSelect(string Name);
    void RTFDataDelete(string Name);
    IWPDataBlock BlockFind(DataBlockKind Kind, DataBlockRange Range, string Name, int SectionID);
    IWPDataBlock BlockAdd(DataBlockKind Kind, DataBlockRange Range, string Name, int SectionID);
    IWPDataBlock BlockAppend(DataBlockKind Kind);
    IWPPrintParameter PrintParameter { get; }
    IWPDataBlock ActiveText { get; }
    string TextCommandStr(int ComID, int param, string StrParam);
    void EnumParagraphs(bool OnlyActiveText, int EventParam);
    void EnumSelParagraphs(bool OnlyCompletePars, bool ControlParsToo, int EventParam);
    void EnumParStyles(int EventParam);
    int EnumTextObj(TextObjTypes ObjType, bool OnlyActiveText, string NameStartsWith, int EventParam);
    int PtrCommand(int PtrComID, int PtrValue, int param, string StrParam);
    void EnumParSiblings(bool FromStart, int EventParam);
    void Statistic(int Mode, out int Pages, out int Paragraphs, out int Lines, out int Tables, out int Rows,
                   out int Images, out int Words, out int Letters, out int Characters);
    void wpaSetFlags(int Start, int Count, string AllFlags);
    IWPTextObj GetObjAtXY(int X, int Y, int TypeMask, int Mode);
    int GetMouseXY(out int PageNr, out int PageX, out int PageY);
    bool GetPosAtXY(int X, int Y, int Mode, out int CPPos);
    IWPNumberStyle GetNumberStyle(int ID, int Mode, int Level);
    IWPLabelDef LabelDef { get; }
    void RTFDataAppendTo(string Name, int Options);
    bool LoadFromVar(object Data, bool Insert, string FormatStr);
    object SaveToVar(bool OnlySelection, string FormatStr);
    int GetPageAsMetafile(int PageNr, int Options);
    IWPPageSizeList PageSizeList { get; }
    bool SelectFirstParGlobal();
    IWPAttrInterface DefaultAttr { get; }
    LayoutMode LayoutMode { get; set; }
    AutoZoom AutoZoom { get; set; }
    bool Hidden { get; set; }
    bool Focussed { get; set; }
    int EditingMode { get; set; }
    int Zooming { get; set; }
    EditorGUI GUIMode { get; set; }
    int TopOffset { get; set; }
    void ClientToScreen(ref int X, ref int Y);
    void ScreenToClient(ref int X, ref int Y);
    bool Modified { get; set; }
    int ColorPaper { get; set; }
    int ColorDesktop { get; set; }
    int ColorHighlight { get; set; }
    int ColorHighlightText { get; set; }
    int CurrentZooming { get; }
    void Activate();
    bool Readonly { get; set; }
    bool Load(string InitPath, string Filter);
    bool Save(string InitPath, string Filter);
    bool SaveAs(string InitPath, string Filter);
    bool LoadEx(string InitPath, string Filter);
    bool InsertGraphicDialog(string InitPath, string Filter, bool AsLink, int PositionMode);
    string DefaultIOFormat { get; set; }
    string InitialDir { get; set; }
    bool ShowDialog(DialogID DialogID, string Param1, string Param2);
    int wpaCheck(string WPA);
    bool wpaExec(int wpaID, string param);
    bool wpaGetCaption(int wpaID, ref string Name, ref string Caption, ref string Hint);
    bool wpaSetCaption(int wpaID, string Caption, string Hint);
    bool ShowFields { get; set; }
    IWPReportBand CurrBand { get; }
    IWPReportBand CurrGroup { get; }
    int wpaGetID(string Name);
    string wpaGetFlags();
    void Print();
    void PrintPages(int FromPage, int ToPage);
    bool WordWrap { get; set; }
    bool FormCompletion { get; set; }
    int GetPageAsBitmap(int PageNr, string filename, int Xres, int Yres, int Mode);
    void SaveStyleSheet(string filename);
    int LoadStyleSheet(string filename);
    int PrepareAttachmentList(int Mode, string Path);
    string GetAttachment(int Index);
    void SaveNumberStyles(string filename);
    int LoadNumberStyles(string filename, int Mode);
    void SetInitialPath(int ID, string Value);
    string GetInitialPath(int ID);
    int SetXMLSchema(string Value, int Mode);
    string GetXMLTags(int Mode);
    int ActivateSyntaxHighlighter(int Mode, string param);
    int ShowContextMenu(int Mode);
    void InitHTMLMode(int Mode, string ParamStr, int param);
    int UpdateDialog(int DialogID, int ParmID, int IntValue, string StrValue, int Mode);
    void SetWYSIWYGMode(int Mode);
  }

  public interface IWPTextCursor
  {
    void InputField(string Name, string Caption, bool Protected);
    void InputString(string Text, int Mode);
    void InputPagebreak();
    void InputSection(int Mode);
    void SelectAll();
    void SelectText(int Start, int Length);
  }

  public interface IWPAttrInterface
  {
    void Clear();
    void SetFontface(string Name);
    void SetFontSize(float Size);
  }

  public interface IWPCharacterAttr { bool Hidden { get; set; } }
  public interface IWPPageSize { void SetPageWH(int Width, int Height, int MarginLeft, int MarginTop, int MarginRight, int MarginBottom); }
  public interface IWPFieldContents { string StringValue { get; set; } }
  public interface IWPReportBand { string Name { get; } }
  public interface IWPDataBlock { bool WorkOnText { get; set; } }

  public interface IWPLabelDef
  {
    bool Active { get; set; }
    string Name { get; set; }
    string Caption { get; set; }
    bool UnitIsInch { get; set; }
    float SheetWidth { get; set; }
    float SheetHeight { get; set; }
    float Top { get; set; }
    float Left { get; set; }
    float Right { get; set; }
    float Bottom { get; set; }
    float Horizontal { get; set; }
    float Vertical { get; set; }
    float LabelWidth { get; set; }
    float LabelHeight { get; set; }
    int RowCount { get; set; }
    int ColumnCount { get; set; }
    int StartNr { get; set; }
  }

  /// <summary>The mail part: the current text as an HTML mail body.</summary>
  public interface IWPMapi
  {
    string Body { get; set; }
    string AttachmentList { get; }
    int Prepare(int Mode, int Options);
    int Command(int ComID, string Param1, string Param2);
  }

  /// <summary>The report part: runs the template of editor 1 into editor 2.</summary>
  public interface IWPReport { int Command(int ComID); }

  // Handed out by the native engine only; no member of these is called.
  public interface IWPParInterface { }
  public interface IWPTextObj { }
  public interface IWPPrintParameter { }
  public interface IWPPageSizeList { }
  public interface IWPNumberStyle { }
  public interface IWPDllButton { }
  public interface IWPMeasurePageParam { }
  public interface IWPTextWriter { }

  /// <summary>The engine's callbacks (implemented by 004's Events).</summary>
  public interface IWPDLLIntEvents
  {
    void OnKeyPress(int Editor, ref byte Key);
    void OnKeyDown(int Editor, ref short Key, int Shift);
    void OnKeyUp(int Editor, ref short Key, int Shift);
    void OnEnterEditor(int Editor);
    void OnLeaveEditor(int Editor);
    void OnChangeText(int Editor);
    void OnInitControl();
    void OnMouseMove(int Editor, int Shift, int X, int Y);
    void OnMouseDown(int Editor, int Button, int Shift, int X, int Y);
    void OnMouseUp(int Editor, int Button, int Shift, int X, int Y);
    void OnLoadText(int Editor, string filename);
    void OnLoadDLL();
    void OnFieldGetText(int Editor, string FieldName, IWPFieldContents Contents);
    void OnReportState(string Name, int State, IWPReportBand Band, ref bool Abort);
    void OnButtonClick(int Editor, IWPDllButton Def);
    void OnError(int Group, int Nr, string Msg);
    void OnFieldEnter(int Editor, string FieldName, IWPTextObj Field);
    void OnFieldLeave(int Editor, string FieldName, IWPTextObj Field, ref bool Abort);
    void OnTextObjectGetText(int Editor, int CurrPage, IWPTextObj Obj);
    void OnHyperlink(int Editor, string URL, IWPTextObj TextObj);
    void OnChangePosition(int Editor);
    void OnChangeSelection(int Editor);
    void OnUndoChange(int Editor, int Flags);
    void OnNotify(int Editor, int MsgID);
    void OnClear(int Editor);
    void OnBeforeOverwriteFile(int Editor, string filename, bool OnlySelection, ref bool Abort);
    void OnClickCreateHeaderFooter(int Editor, int Kind, ref int Range);
    void OnChangeViewMode(int Editor, int AutoZoom, int Zooming);
    void OnClickPage(int Editor, int PageNr);
    void OnTextObjectMouse(int Editor, int State, IWPTextObj TextObj, ref bool Ignore);
    void OnInitializePar(int Editor, IWPParInterface Paragraph);
    void OnLoadExtString(int Editor, string LoadPath, string URL, object DataStream, ref bool Ok);
    void OnLoadExtImage(int Editor, string LoadPath, string URL, IWPTextObj TextObj, ref bool Ok);
    void OnBeforeSaveImage(int Editor, IWPTextWriter Writer, IWPTextObj TextObject, ref bool DontSave);
    void OnCompleteWord(int Editor, ref byte LastChar);
    void OnPaintWatermark(int Editor, int Mode, UInt32 DC, int X, int Y, int X1, int Y1, int Xres, int Yres);
    void OnGetSpecialText(int Editor, int PageNr, int Kind, ref int SelectedID);
    void OnMeasurePage(int Editor, int PageNr, IWPMeasurePageParam Size);
    void OnAfterSaveImage(int Editor, IWPTextObj TextObj);
    void OnMouseDownWord(int Editor, int Button, int Shift, int X, int Y, IWPParInterface Paragraph, int PosInPar, int Count);
    void OnShowHint(int X, int Y, string Hint, ref bool Ignore);
    void OnClick(int Editor, ref bool Handled);
    void OnDblClick(int Editor, ref bool Handled);
    void OnChangingText(int Editor, ref bool AllowChange);
    void OnEnumParOrStyle(bool IsControlPar, int StartPos, int Count, IWPParInterface ParText, IWPAttrInterface ParAttr, int EventParam, ref bool Abort);
    void OnEnumTextObj(TextObjTypes ObjType, string Name, string Command, IWPTextObj Obj, int EventParam, ref bool Abort);
    void OnEnumDataBlocks(IWPDataBlock DataBlock, int EventParam);
    void OnCreateNewCell(int ColNr, int RowNr, IWPParInterface CellText, IWPAttrInterface CellAttr, int EventParam, ref bool AbortAtRowEnd);
    void OnUpdateGUI(int Editor, int UpdateFlags, int StateFlags, int PageNr, int PageCount, int LineNr);
    void OnReadFormulaVar(string Name, IWPReportBand BandContext, int CountInGroup, out double Value);
  }
}
