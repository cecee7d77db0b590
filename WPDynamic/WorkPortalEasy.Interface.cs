/*
 * Wraps a document editor engine, reached through COM interfaces, for use from Windows Forms code.
 * WPAMenuItem ties a menu item to a named editor action. It looks up the action's numeric ID when
 * built, runs the action on click, refreshes its caption in Update, and on popup sets Enabled and
 * Checked from a per-ID flag array. IWPMemo holds an editor host and editor number and gets the
 * memo interface lazily in Memo(). Almost every member forwards to that interface, and many
 * sub-interfaces are cached in fields until ReleaseInts frees them. GUIElements holds preset
 * combinations of editor GUI flags, and EWPCanntoGetInterface is an exception type that carries
 * only a message.
 */
namespace WPDynamic
{
using System;
using System.IO;
using System.Drawing;
using System.Windows.Forms;
using System.ComponentModel;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;


// -----------------------------------------------------------------------------
// -----------------------------------------------------------------------------
// -----------------------------------------------------------------------------
// ---- TWPAMenuItem -----------------------------------------------------------
// -----------------------------------------------------------------------------
// -----------------------------------------------------------------------------
// -----------------------------------------------------------------------------
public class WPAMenuItem : MenuItem
{

/// <summary>
/// Source of the active editor. CurrEdit() is asked again on every call instead of being cached, so
/// the item always works on whichever editor is current, and it may be null.
/// </summary>
IGetCurrEditor ParentForm;
/// <summary>
/// Action ID in the editor's action table, or -1 when there is none. Every method checks it with
/// &gt;= 0 before using it, and OnPopup uses it as an index into the flag array.
/// </summary>
public int wpaID = -1;

/// <summary>
/// If no editor is current at construction, the ID stays -1 and Text stays unset, so the item does
/// nothing and is never updated from flags. If the name is unknown, wpaGetID gives a negative ID
/// and the item is disabled, but it still shows the raw action name as its text.
/// </summary>
public WPAMenuItem(IGetCurrEditor p, string wpa)
{
    ParentForm = p;

    if (ParentForm.CurrEdit() != null)
    {
        wpaID = ParentForm.CurrEdit().wpaGetID(wpa);

        if (wpaID < 0) Enabled = false;
        this.Text = wpa;
    }
}

/// <summary>
/// Runs the bound action with an empty parameter string. Nothing happens when there is no ID or no
/// current editor.
/// </summary>
protected override void OnClick(EventArgs e)
{
    if ((wpaID >= 0) && (ParentForm.CurrEdit() != null))
       ParentForm.CurrEdit().wpaExec(wpaID, "");
}

/// <summary>
/// Replaces the text with the caption the editor reports for this action, then walks this item's
/// direct children. Each WPAMenuItem child updates itself and its own children the same way, so one
/// call refreshes a whole submenu tree.
/// </summary>
public void Update()
{

string n = "";
string c = "";
string h = "";
IWPMemo m;

  if ((wpaID >= 0) && (ParentForm.CurrEdit() != null))
  {
     m = ParentForm.CurrEdit().Memo;
     // Name and hint are filled in as well, but only the caption is used. If the call returns
     // false, the text is left unchanged.
     if (m.wpaGetCaption(wpaID, ref n, ref c, ref h))
     {
        this.Text =  c;
     }
     // The memo wrapper taken from CurrEdit().Memo is handed back through ReleaseInt once the
     // caption has been read.
     ParentForm.CurrEdit().ReleaseInt(m);
  }

  for (int i = 0; i < this.MenuItems.Count; i++ ) 
      if (this.MenuItems[i] is WPAMenuItem) (this.MenuItems[i] as WPAMenuItem).Update();

}

/// <summary>
/// Runs when this item opens as a submenu. One flag array is fetched, and it sets the state of this
/// item and of each direct WPAMenuItem child. Bit 0x01 drives Enabled and bit 0x02 drives Checked.
/// For example, a flag byte of 3 gives enabled and checked, 1 gives enabled and unchecked, and 0
/// gives disabled and unchecked.
/// </summary>
protected override void OnPopup(EventArgs e)
{
byte[] flags;


  if (ParentForm.CurrEdit() != null)
  {
     flags = ParentForm.CurrEdit().wpaGetFlags(0);
     // Items whose ID is negative are skipped, so their state stays as the constructor set it.
     if (wpaID >= 0)
     {
        Enabled = ((flags[wpaID] & 0x01) != 0 );
        Checked = ((flags[wpaID] & 0x02) != 0 );

     }
     // Children that are plain MenuItems, or WPAMenuItems without an ID, keep whatever state they
     // already have.
     for (int i = 0; i < this.MenuItems.Count; i++)
     {
        if (this.MenuItems[i] is WPAMenuItem)
        {
            if ((this.MenuItems[i] as WPAMenuItem).wpaID >= 0)
            { 
               this.MenuItems[i].Enabled = ((flags[(this.MenuItems[i] as WPAMenuItem).wpaID] & 0x01) != 0 );
               this.MenuItems[i].Checked = ((flags[(this.MenuItems[i] as WPAMenuItem).wpaID] & 0x02) != 0 );
            }
         }
     }
  }
}
}

// -----------------------------------------------------------------------------
// -----------------------------------------------------------------------------
// -----------------------------------------------------------------------------
// ---- TIWPMemo ---------------------------------------------------------------
// -----------------------------------------------------------------------------
// -----------------------------------------------------------------------------
public class IWPMemo : IDisposable
{
/// <summary>
/// Host object that supplies the window handle for the command message and the error callback used
/// when the memo interface can't be obtained.
/// </summary>
WPDLLInt Parent = null;
/// <summary>
/// Editor number inside the host. Memo() sends it negated in the command record.
/// </summary>
int      Editor = 0;

/// <summary>
/// Memo interface, fetched on the first Memo() call and kept for all later calls. The fields after
/// it cache sub-interfaces in the same lazy way.
/// </summary>
IWPMemoInt              aMemo = null;
IWPTextCursor           aTextCursor = null;
IWPParInterface         aCurrPar = null;
IWPAttrInterface        aCurrParAttr = null;
IWPAttrInterface        aCurrAttr = null;
IWPAttrInterface        aCurrSelAttr = null;
IWPParInterface         aCurrStyle = null;
IWPAttrInterface        aCurrStyleAttr = null;
IWPPageSize             aPageSize = null;
IWPTextObj              aCurrObj = null;
IWPTextObj              aCurrSelObj = null;
IWPCharacterAttr        aSpecialTextAttr = null;
IWPPrintParameter       aPrintParameter = null;
IWPDataBlock            aActiveText = null;
IWPReportBand           aCurrBand = null;
IWPReportBand           aCurrGroup = null;
IWPTextObj              aCurrOpenObj = null;
IWPPageSizeList         aPageSizeList = null;
IWPAttrInterface        aDefaultAttr = null;
IWPLabelDef             aLabelDef = null;


/// <summary>
/// Command records go to the host window through SendMessage. The record comes back by out
/// parameter, and the call's return value is read as the engine's result code.
/// </summary>
[DllImport("user32.dll", CharSet = CharSet.Auto)]
protected static extern WPErrNr SendMessage(IntPtr hWnd, int msg, int size, out TCOMEditDataCommand rec);

/// <summary>
/// Reports whether o is the same reference as any cached interface in this wrapper, which lets a
/// caller tell an owned object from one it must release itself. Null always gives false, and the
/// comparison is by reference because the operands are typed object.
/// </summary>
public bool OwnsInt(object o)
{
return ((o != null) && 
       ((o == aMemo)             || (o == aTextCursor)      ||
        (o == aCurrPar)          || (o == aCurrParAttr)     || (o == aCurrAttr)     ||
        (o == aCurrSelAttr)      || (o == aCurrStyle)       || (o == aCurrStyleAttr) ||
        (o == aPageSize)         || (o == aCurrObj)         || (o == aCurrSelObj)   ||
        (o == aSpecialTextAttr)  || (o == aPrintParameter)  || (o == aActiveText)   ||
        (o == aCurrBand)         || (o == aCurrGroup)       || (o == aCurrOpenObj)  ||
        (o == aPageSizeList)     || (o == aDefaultAttr)     || (o == aLabelDef)));

}


/// <summary>
/// Only stores the host and editor number. No interface is fetched until a member first needs
/// Memo().
/// </summary>
public IWPMemo(WPDLLInt Parent, int Editor)
{
 this.Parent = Parent;
 this.Editor = Editor;

 aMemo = null;
 aTextCursor = null;
}

/// <summary>
/// Disposing releases every cached interface.
/// </summary>
public void Dispose()
{
  ReleaseInts();
}

/// <summary>
/// Calls Marshal.ReleaseComObject on each non-null cached field. The fields keep their values
/// afterwards.
/// </summary>
internal void ReleaseInts()
{
if (aMemo != null)         Marshal.ReleaseComObject(aMemo);
if (aTextCursor != null)   Marshal.ReleaseComObject(aTextCursor);
if (aCurrPar != null)      Marshal.ReleaseComObject(aCurrPar);
if (aCurrParAttr != null)  Marshal.ReleaseComObject(aCurrParAttr);
if (aCurrAttr != null)     Marshal.ReleaseComObject(aCurrAttr);
if (aCurrSelAttr != null)  Marshal.ReleaseComObject(aCurrSelAttr);
if (aCurrStyle != null)    Marshal.ReleaseComObject(aCurrStyle);
if (aCurrStyleAttr != null) Marshal.ReleaseComObject(aCurrStyleAttr);
if (aPageSize != null)     Marshal.ReleaseComObject(aPageSize);
if (aCurrObj != null)      Marshal.ReleaseComObject(aCurrObj);
if (aCurrSelObj != null)   Marshal.ReleaseComObject(aCurrSelObj);
if (aSpecialTextAttr != null) Marshal.ReleaseComObject(aSpecialTextAttr);
if (aPrintParameter != null)  Marshal.ReleaseComObject(aPrintParameter);
if (aActiveText != null)  Marshal.ReleaseComObject(aActiveText);
if (aCurrBand != null) Marshal.ReleaseComObject(aCurrBand);
if (aCurrGroup != null) Marshal.ReleaseComObject(aCurrGroup);
if (aCurrOpenObj != null) Marshal.ReleaseComObject(aCurrOpenObj);
if (aPageSizeList != null) Marshal.ReleaseComObject(aPageSizeList);
if (aDefaultAttr != null) Marshal.ReleaseComObject(aDefaultAttr);
if (aLabelDef != null) Marshal.ReleaseComObject(aLabelDef);
}


// ------------------------------------------------------
internal IWPMemoInt Memo()
{
TCOMEditDataCommand editCmd;

// Stand-in engine: the control hands in its managed editor's interface, so the window message below is not sent.
if (aMemo == null) aMemo = Parent.StandInMemo(Editor);

// When no interface was supplied, the memo interface is requested from the host window with a
// command record.
if(aMemo == null)
{
    editCmd = new TCOMEditDataCommand();

    editCmd.ComID = 144; //cmdEdi_GetIntf_Memo;
    editCmd.Editor = -Editor;

    // Only the errNoErrorInterfaceReturn result makes ResultValue count as an interface pointer,
    // which is wrapped as IWPMemoInt. Any other result reports a missing interface to the host and
    // leaves aMemo null, so the next call tries again and callers may get null back.
    if (SendMessage(Parent.Handle, 0x0406, Marshal.SizeOf(editCmd), out editCmd)  ==  WPErrNr.errNoErrorInterfaceReturn)
        aMemo = (IWPMemoInt) Marshal.GetTypedObjectForIUnknown(new IntPtr(editCmd.ResultValue), typeof(IWPMemoInt));
    else
       Parent._NotDefinedInterface("Memo");        
}

return aMemo;
}

// ------------------------------------------------------
public IWPTextCursor TextCursor
{
 get {
       // Fetched once from the memo and then kept until ReleaseInts. The same fetch-if-null
       // pattern is used for CurrPar, CurrParAttr, CurrAttr, CurrSelAttr, CurrStyle,
       // CurrStyleAttr, PageSize, CurrObj, CurrSelObj, PrintParameter, ActiveText, CurrBand,
       // CurrGroup and PageSizeList.
       if (aTextCursor == null) aTextCursor = Memo().TextCursor;
       return aTextCursor;
      }
}

// ------------------------------------------------------

private void ChangedRTFData()
{
      // Runs before RTF data is added, selected or deleted. It frees the cached default attributes
      // and label definition and sets both fields to null, so no wrapper from the previous data
      // stays held here.
      if (aDefaultAttr != null) { Marshal.ReleaseComObject(aDefaultAttr); aDefaultAttr = null; }
      if (aLabelDef != null) { Marshal.ReleaseComObject(aLabelDef); aLabelDef = null; }
}

// ------------------------------------------------------------
public int FindHeader(int Range, string Name)
{
return Memo().FindHeader(Range, Name);
}

// ------------------------------------------------------------
public void  GetXY(int Mode, ref int X, ref int Y)
{
 Memo().GetXY(Mode, ref X, ref Y);
}

// ------------------------------------------------------
public bool SavePageAsMetafile(int PageNr, string filename, int Options, int BackgroundColor)
{ return Memo().SavePageAsMetafile( PageNr, filename, Options, BackgroundColor);
}

/// <summary>
/// Packs red into the low byte, green into the next and blue into the third, and drops alpha. For
/// example, R=255, G=0, B=0 gives 255, and R=0, G=0, B=255 gives 16711680.
/// </summary>
public int ColorToRGB(Color aColor)
{
return (aColor.R | (aColor.G << 8) | (aColor.B << 16) );

}

/// <summary>
/// Same as the int overload, with the background colour converted by ColorToRGB first.
/// </summary>
public bool SavePageAsMetafile(int PageNr, string filename, int Options, Color BackgroundColor)
{ return Memo().SavePageAsMetafile( PageNr, filename, Options, ColorToRGB(BackgroundColor));
}


// ------------------------------------------------------
public string GetRTFVariable(string Name)
{
 return Memo().GetRTFVariable(Name);
}
// ------------------------------------------------------
public void SetRTFVariable(string Name, string Value)
{
Memo().SetRTFVariable(Name, Value);
}

public  void SelectStyle(string StyleName)
{
      Memo().SelectStyle(StyleName);
}

public  void DeleteStyle(string StyleName)
{
      Memo().DeleteStyle(StyleName);
}


// ------------------------------------------------------
public IWPParInterface CurrPar
{
 get {
       // Cached until ReleaseInts. A later change of position in the editor does not replace this
       // object here.
       if (aCurrPar == null) aCurrPar = Memo().CurrPar;
       return aCurrPar;
      }
}
// ------------------------------------------------------
public IWPAttrInterface CurrParAttr
{
 get {
       if (aCurrParAttr == null) aCurrParAttr = Memo().CurrParAttr;
       return aCurrParAttr;
      }
}
// ------------------------------------------------------
public IWPAttrInterface CurrAttr
{
 get {
       if (aCurrAttr == null) aCurrAttr = Memo().CurrAttr;
       return aCurrAttr;
      }
}
// ------------------------------------------------------
public IWPAttrInterface CurrSelAttr
{
 get {
       if (aCurrSelAttr == null) aCurrSelAttr = Memo().CurrSelAttr;
       return aCurrSelAttr;
      }
}
// ------------------------------------------------------
public IWPParInterface CurrStyle
{
 get {
       if (aCurrStyle == null) aCurrStyle = Memo().CurrStyle;
       return aCurrStyle;
      }
}
// ------------------------------------------------------
public IWPAttrInterface CurrStyleAttr
{
 get {
       if (aCurrStyleAttr == null) aCurrStyleAttr = Memo().CurrStyleAttr;
       return aCurrStyleAttr;
      }
}
// ------------------------------------------------------
public string Text
{
   get {
        return Memo().Text;
        }
   set {
        Memo().Text = value;
        }
}

public string SelText
{
  get {
        return  Memo().SelText;
        }
   set {
        Memo().SelText = value;
        }
}

public string TextReadFormat
{
   get {
        return Memo().TextReadFormat;
        }
   set {
        Memo().TextReadFormat = value;
        }
}

public string TextWriteFormat
{
    get {
        return Memo().TextWriteFormat;
        }
    set {
        Memo().TextWriteFormat = value;
        }
}
// ------------------------------------------------------

public int SetBProp(BPropSel Group, int ID, BPropVal Value)
{
 // Converts the value enumeration to its int code before forwarding.
 return Memo().SetBProp(Group, ID, (int) Value);
}

public int SetBProp(BPropSel Group, int ID, int Value)
{
  return Memo().SetBProp(Group, ID, Value);
}

/// <summary>
/// Takes a raw group number and casts it to BPropSel, with no range check.
/// </summary>
public int SetBProp(int Group, int ID, int Value)
{
  return Memo().SetBProp((BPropSel) Group, ID, Value);
}

// ------------------------------------------------------
public bool LoadFromFile(string filename, bool Insert, string FormatStr)
{
 return  Memo().LoadFromFile(filename, Insert, FormatStr);
}

public bool LoadFromFile(string filename)
{
  // Convenience overload that replaces the content and lets the engine detect the format from the
  // "AUTO" format string.
  return  Memo().LoadFromFile(filename, false, "AUTO");
}

public bool SaveToFile(string filename, bool OnlySelection, string FormatStr)
{
 return  Memo().SaveToFile(filename, OnlySelection, FormatStr);
}

public bool SaveToFile(string filename)
{
  return  Memo().SaveToFile(filename, false, "AUTO");
}

public bool LoadFromStream(object Stream, bool Insert, string FormatStr)
{

  // A .NET Stream is wrapped in Stream2WPStream before it reaches the engine. Any other object,
  // including null, is passed through unchanged.
  if (Stream is Stream) return Memo().LoadFromStream(new Stream2WPStream((Stream) Stream), Insert, FormatStr);
  else  return Memo().LoadFromStream(Stream, Insert, FormatStr);
}

public bool SaveToStream(object Stream, bool OnlySelection, string FormatStr)
{
  // Same wrapping rule as LoadFromStream.
  if (Stream is Stream) return Memo().SaveToStream(new Stream2WPStream((Stream) Stream), OnlySelection, FormatStr);
  else  return Memo().SaveToStream(Stream, OnlySelection, FormatStr);
}

public bool LoadFromString(string Data, bool Insert, string FormatStr)
{
 return Memo().LoadFromString(Data, Insert, FormatStr);
}

public string SaveToString(bool OnlySelection, string FormatStr)
{
  return Memo().SaveToString(OnlySelection, FormatStr);
}

// ------------------------------------------------------

public void ReformatAll(bool InitAll, bool Repaint)
{
Memo().ReformatAll(InitAll, Repaint);
}

public void ReformatAll()
{
  // Reformats without full reinitialisation and with a repaint.
  Memo().ReformatAll(false, true);
}

public void Clear(bool KeepHeaderFooter, bool KeepStyles)
{
  Memo().Clear(KeepHeaderFooter, KeepStyles);
}
public void ClearBody()
{
  // Clears the content but keeps headers, footers and styles.
  Memo().Clear(true, true);
}

// ------------------------------------------------------

public IWPPageSize PageSize
{
   get {
        if (aPageSize == null) aPageSize = Memo().PageSize;
        return aPageSize;
        }
}

public void Reformat()
{
  Memo().Reformat();
}

// ------------------------------------------------------

public IWPTextObj CurrObj
{
    get {
        if (aCurrObj == null) aCurrObj = Memo().CurrObj;
        return aCurrObj;
        }
}

public IWPTextObj CurrSelObj
{
    get {
        if (aCurrSelObj == null) aCurrSelObj = Memo().CurrSelObj;
        return aCurrSelObj;
        }
}

public IWPCharacterAttr SpecialTextAttr(SpecialTextSel Select)
{
// The first call fetches the attribute object for the given selection and caches it. Later calls
// keep the cached object and send the selection through TextCommand instead, so one shared object
// serves whichever special text was last selected.
if (aSpecialTextAttr == null) aSpecialTextAttr = Memo().SpecialTextAttr(Select);
else  Memo().TextCommand( 10 /* cmdedi_SpecialText */, (int) Select, 0);

return aSpecialTextAttr;
}
// ------------------------------------------------------
public void CopyToClipboard()
{
 Memo().CopyToClipboard();
}

public void CutToClipboard()
{
  Memo().CutToClipboard();
}

public void PasteFromClipboard()
{
 Memo().PasteFromClipboard();
}
// ------------------------------------------------------
public void AppendOtherText(int Mode)
{
  Memo().AppendOtherText(Mode);
}

public void DeletePage(int PageNr)
{
 Memo().DeletePage(PageNr);
}

public void DeleteParWithCondition(int Condition)
{
  Memo().DeleteParWithCondition(Condition);
}

public void DeleteTrailingSpaces(bool EmptyFields)
{
 Memo().DeleteTrailingSpaces(EmptyFields);
}

public void DeleteLeadingSpace(bool EmptyFields, bool InFirstPar)
{
  Memo().DeleteLeadingSpace(EmptyFields, InFirstPar);
}

public void MergeText(string FieldName)
{
 Memo().MergeText(FieldName);
}

public string LastFileName
{
    get {
        return Memo().LastFileName;
        }
    set {
        Memo().LastFileName = value;
        }
}

public void Tables_WidthPC(bool Enable)
{
 Memo().Tables_WidthPC( Enable);
}

public void Tables_WidthFixed()
{
Memo().Tables_WidthFixed();
}
// ------------------------------------------------------
public bool wpaProcess(string wpaName, string param)
{
 return  Memo().wpaProcess(wpaName, param);
}
// ------------------------------------------------------
public int SetIProp(int ID, int Value)
{
 return Memo().SetIProp(ID, Value);
}

public int TextCommand(int ComID, int paramA, int paramB)
{
 return Memo().TextCommand(ComID, paramA, paramB);
}

public int TextCommand(int ComID, int Param)
{
 return Memo().TextCommand(ComID, Param, 0);
}

public void  DebugShowParProps()
{
 Memo().DebugShowParProps();
}

// ------------------------------------------------------

public void RTFDataAdd(string Name, string Caption)
{
  ChangedRTFData();

  Memo().RTFDataAdd(Name, Caption);
}

public bool RTFDataSelect(string Name)
{
  ChangedRTFData();

  return Memo().RTFDataSelect(Name);
}

public void RTFDataDelete(string Name)
{
  ChangedRTFData();

  Memo().RTFDataDelete(Name);
}

public IWPDataBlock BlockFind(DataBlockKind Kind, DataBlockRange Range, string Name, int SectionID)
{
  return Memo().BlockFind(Kind, Range, Name, SectionID);
}

public IWPDataBlock BlockAdd(DataBlockKind Kind, DataBlockRange Range, string Name, int SectionID)
{
  return Memo().BlockAdd(Kind, Range, Name, SectionID);
}

public bool BlockAddAndWorkOn(DataBlockKind Kind, DataBlockRange Range, string Name, int SectionID)
{
 // The block interface is used only to switch editing to the new block, and is never returned.
 IWPDataBlock blk = Memo().BlockAdd(Kind, Range, Name, SectionID);
 // Returns false when the engine can't create the block.
 if (blk == null) return false;
 else
    {
     blk.WorkOnText = true;
     // The wrapper is released right after use because it is not cached in any field.
     Marshal.ReleaseComObject(blk);
     return true;
    }
}

public IWPDataBlock BlockAppend(DataBlockKind Kind)
{
  return Memo().BlockAppend(Kind);
}

public IWPPrintParameter PrintParameter
{
   get {
   if (aPrintParameter == null) aPrintParameter = Memo().PrintParameter;
   return  aPrintParameter;
   }
}

public IWPDataBlock ActiveText
{
    get {
        if (aActiveText == null) aActiveText = Memo().ActiveText;
        return aActiveText;
        }
}
// ------------------------------------------------------
public string TextCommandStr(int ComID, int param, string StrParam)
{
 return Memo().TextCommandStr(ComID, param, StrParam);
}

// ------------------------------------------------------
public void EnumParagraphs(bool OnlyActiveText, int EventParam)
{
Memo().EnumParagraphs(OnlyActiveText, EventParam);
}

public void EnumSelParagraphs(bool OnlyCompletePars, bool ControlParsToo, int EventParam)
{
  Memo().EnumSelParagraphs(OnlyCompletePars, ControlParsToo, EventParam);
}

public void EnumParStyles(int EventParam)
{
  Memo().EnumParStyles(EventParam);
}

public int EnumTextObj(TextObjTypes ObjType, bool OnlyActiveText, string NameStartsWith, int EventParam)
{
  return Memo().EnumTextObj(ObjType, OnlyActiveText, NameStartsWith, EventParam);
}
// ------------------------------------------------------
public int PtrCommand(int PtrComID, int PtrValue, int param, string StrParam)
{
 return Memo().PtrCommand(PtrComID, PtrValue, param, StrParam);
}

public void EnumParSiblings(bool FromStart, int EventParam)
{
  Memo().EnumParSiblings(FromStart, EventParam);
}
// ------------------------------------------------------
public void  Statistic(int Mode, out int Pages, out int Paragraphs, out int Lines,
            out int Tables, out int Rows, out int Images, out int Words,
            out int Letters, out int Characters)

{
 Memo().Statistic(Mode, out Pages, out Paragraphs, out Lines,
                        out Tables, out Rows, out Images, out Words,
                        out Letters, out Characters); 
}

public void wpaSetFlags(int Start, int Count, string AllFlags)
{
   Memo().wpaSetFlags(Start, Count, AllFlags);
}

// -------------------------------------------------------------------------        
public IWPTextObj GetObjAtXY(int X, int Y, int TypeMask, int Mode)
{
 // The object returned by the previous call has its wrapper released here, so callers should not
 // keep that earlier result across calls.
 if (aCurrOpenObj != null)       Marshal.ReleaseComObject(aCurrOpenObj);
 
 aCurrOpenObj = Memo().GetObjAtXY( X,  Y,  TypeMask,  Mode);
 return  aCurrOpenObj;
}

public int GetMouseXY(out int PageNr, out int PageX, out int PageY)
{
return Memo().GetMouseXY(out PageNr, out PageX, out PageY);
}

public bool GetPosAtXY([In] int X, [In] int Y, [In] int Mode, out int CPPos)
{
  return Memo().GetPosAtXY(X, Y, Mode, out CPPos);
}

public IWPNumberStyle GetNumberStyle(int ID, int Mode, int Level)
{
  return Memo().GetNumberStyle(ID, Mode, Level);
}

public IWPLabelDef LabelDef
{
    get { 
        // Fetched again on every read, and the previous wrapper is released first. Code holding an
        // older LabelDef result should read the property again.
        if (aLabelDef != null) Marshal.ReleaseComObject(aLabelDef);
        aLabelDef = Memo().LabelDef;
        return aLabelDef;
        }
}

// -------------------------------------------------------------------------        
public void RTFDataAppendTo(string Name, int Options)
{
Memo().RTFDataAppendTo( Name, Options);
}
// -------------------------------------------------------------------------        
public bool LoadFromVar(object Data, bool Insert, string FormatStr)
{
 return Memo().LoadFromVar(Data, Insert, FormatStr);
}

public bool LoadFromVar(object Data)
{
 return Memo().LoadFromVar(Data, false, "AUTO");
}

public object SaveToVar(bool OnlySelection, string FormatStr)
{
 return Memo().SaveToVar( OnlySelection, FormatStr);
}

public object SaveToVar()
{
 // The default save format here is "RTF", whereas LoadFromVar defaults to "AUTO".
 return Memo().SaveToVar( false, "RTF");
}

public IntPtr GetPageAsMetafile(int PageNr, int Options)
{
// The engine returns the metafile handle as an int, which is wrapped as an IntPtr.
return new IntPtr( Memo().GetPageAsMetafile( PageNr, Options));
}
// -------------------------------------------------------------------------        
public IWPPageSizeList PageSizeList
{
  get {
        if (aPageSizeList == null) aPageSizeList = Memo().PageSizeList;
        return aPageSizeList;
        }
}

public IWPAttrInterface TextAttr
{
get {
    // When TextCommand(11, 0, 0) returns 0 this gives the CurrAttr interface, otherwise the
    // CurrSelAttr interface. It fills and shares the same cache fields as those two properties, so
    // it returns the very objects they return.
    if (Memo().TextCommand( 11, 0, 0) == 0)
    {
      if (aCurrAttr == null) aCurrAttr = Memo().CurrAttr;
      return aCurrAttr;
    }
    else
    {
      if (aCurrSelAttr == null) aCurrSelAttr = Memo().CurrSelAttr;
      return aCurrSelAttr;
    }
}
}

public bool SelectFirstParGlobal()
{
 return Memo().SelectFirstParGlobal();
}

public IWPAttrInterface DefaultAttr
{
  get {
        // Like LabelDef, this is fetched fresh on every read and the previous wrapper is released
        // first.
        if (aDefaultAttr != null) Marshal.ReleaseComObject(aDefaultAttr);
        aDefaultAttr = Memo().DefaultAttr;
        return aDefaultAttr;
        }
}

public LayoutMode LayoutMode
{
   get {
        return Memo().LayoutMode;
        }
   set {
        Memo().LayoutMode = value;
        }
}

public AutoZoom AutoZoom
{
    get {
        return Memo().AutoZoom;
        }
    set {
         Memo().AutoZoom = value;
        }

}

public bool Hidden
{
    get {
        return Memo().Hidden;
        }
    set {
        Memo().Hidden = value;
        }
}

public bool Focussed
{
    get {
        return Memo().Focussed;
        }
    set {
        Memo().Focussed = value;
        }
}

public int EditingMode
{
    get {
        return Memo().EditingMode;
        }
   set {
        Memo().EditingMode = value;
        }
}

public int Zooming
{
   get {
        return Memo().Zooming;
        }
    set {
        Memo().Zooming = value;
        }
}

public EditorGUI GUIMode
{
get {
    return Memo().GUIMode;
    }
set {
    Memo().GUIMode = value;
    }
}

public int TopOffset
{
    get {

        return Memo().TopOffset;
        }
    set {
        Memo().TopOffset = value;
        }
}


public void  ClientToScreen(ref int X, ref int Y)
{
   Memo().ClientToScreen(  ref X, ref Y);
}

public void  ScreenToClient(ref int X, ref int Y)
{
 Memo().ScreenToClient(  ref X, ref Y);
}

public bool Modified
{
   get {
       return Memo().Modified;
       }
  set {
      Memo().Modified = value;
      }
}

public Color ColorPaper
{
     get {
       // The engine stores colours as ints with red in the low byte. FromWin32 reads that layout
       // and ColorToRGB writes it, so a round trip keeps R, G and B and drops alpha.
       return  ColorTranslator.FromWin32(Memo().ColorPaper);
       }
       set {
           Memo().ColorPaper = ColorToRGB(value);
           }
}

public Color ColorDesktop
{
    get {
       return ColorTranslator.FromWin32(Memo().ColorDesktop);
       }

         set {
        Memo().ColorDesktop = ColorToRGB(value);
        }
}

public Color ColorHighlight
{
       get {
        return ColorTranslator.FromWin32(Memo().ColorHighlight);
       }
        set {
        Memo().ColorHighlight = ColorToRGB(value);
        }
}

public Color ColorHighlightText
{
           get {
        return  ColorTranslator.FromWin32(Memo().ColorHighlightText);
       }
          set {
        Memo().ColorHighlightText = ColorToRGB(value);
        }
}

public int CurrentZooming
{
   get {
       return Memo().CurrentZooming;
       }
}

public void Activate()
{
 Memo().Activate();
}



public bool Readonly
{
   get {
       return  Memo().Readonly;
       }
   set {
       Memo().Readonly = value;
       }
}

public bool Load(string InitPath, string Filter)
{
return  Memo().Load(InitPath, Filter);
}

public bool Save(string InitPath, string Filter)
{
 return  Memo().Save(InitPath, Filter);
}

public bool SaveAs(string InitPath, string Filter)
{
 return  Memo().SaveAs(InitPath, Filter);
}

public bool LoadEx(string InitPath, string Filter)
{
 return Memo().LoadEx(InitPath, Filter);
}

public bool InsertGraphicDialog(string InitPath, string Filter, bool AsLink, int PositionMode)
{
  return Memo().InsertGraphicDialog(InitPath, Filter, AsLink, PositionMode);
}

public string DefaultIOFormat
{
    get {
        return Memo().DefaultIOFormat;
        }
    set {
        Memo().DefaultIOFormat = value;
    }
}

public string InitialDir
{
    get {
        return Memo().InitialDir;
    }
    set {
        Memo().InitialDir = value;
        }
}

public bool ShowDialog(DialogID DialogID, string Param1, string Param2)
{
 return Memo().ShowDialog(DialogID, Param1, Param2);
}

public int wpaCheck(string WPA)
{
 return Memo().wpaCheck(WPA);
}

public bool wpaExec(int wpaID, string param)
{
 return Memo().wpaExec(wpaID, param);
}

public bool wpaGetCaption(int wpaID, ref string Name, ref string Caption, ref string Hint)
{
 return Memo().wpaGetCaption(wpaID, ref Name, ref Caption, ref Hint);
}

public bool wpaSetCaption(int wpaID, string Caption, string Hint)
{
 return Memo().wpaSetCaption( wpaID, Caption, Hint);
}

public bool ShowFields
{
   get {
       return Memo().ShowFields;
       }
   set {
       Memo().ShowFields = value;
       }
}

/// <summary>
/// Cached like CurrPar and released only by ReleaseInts.
/// </summary>
public IWPReportBand CurrBand
{
  get {
      if (aCurrBand == null) aCurrBand = Memo().CurrBand;
      return aCurrBand;
      }
}

public IWPReportBand CurrGroup
{
  get {
      if (aCurrGroup == null) aCurrGroup = Memo().CurrGroup;
      return aCurrGroup;
      }
}


public int wpaGetID(string Name)
{
return Memo().wpaGetID(Name);
}

public string wpaGetFlags()
{
  return Memo().wpaGetFlags();
}

public void Print()
{
Memo().Print();
}

public void PrintPages(int FromPage, int ToPage)
{
 Memo().PrintPages(FromPage, ToPage);
}

public bool WordWrap
{
   get {
        return Memo().WordWrap;
        }
    set {
        Memo().WordWrap = value;
        }
}

public bool FormCompletion
{
    get {
          return Memo().FormCompletion;
        }
     set {
          Memo().FormCompletion = value;
         }
}

public int GetPageAsBitmap(int PageNr, string filename, int Xres, int Yres, int Mode)
{
  return Memo().GetPageAsBitmap(PageNr, filename, Xres, Yres, Mode); 
}

public void SaveStyleSheet(string filename)
{
 Memo().SaveStyleSheet(filename);
}

public int LoadStyleSheet(string filename)
{
  return Memo().LoadStyleSheet(filename);
}

public int PrepareAttachmentList(int Mode, string Path)
{
return Memo().PrepareAttachmentList(Mode, Path);
}

public string GetAttachment(int Index)
{
 return Memo().GetAttachment(Index);
}


public void SaveNumberStyles(string filename)
{
Memo().SaveNumberStyles(filename);
}

public int LoadNumberStyles(string filename, int Mode)
{
 return Memo().LoadNumberStyles(filename, Mode);
}


public void SetInitialPath(int ID, string Value)
{
  Memo().SetInitialPath(ID, Value);
}

public string GetInitialPath(int ID)
{
  return Memo().GetInitialPath (ID);
}

public int SetXMLSchema(string Value, int Mode)
{
  return Memo().SetXMLSchema(Value, Mode);
}

public string GetXMLTags(int Mode)
{
  return Memo().GetXMLTags(Mode);
}

public int ActivateSyntaxHighlighter(int Mode, string param)
{
  return Memo().ActivateSyntaxHighlighter(Mode, param);
}

public int ShowContextMenu(int Mode)
{
  return Memo().ShowContextMenu(Mode);
}


public void InitHTMLMode   (int Mode, string ParamStr, int param)
{
  Memo().InitHTMLMode(Mode, ParamStr, param);
}

public int   UpdateDialog(int DialogID, int ParmID, int IntValue, string StrValue, int Mode)
{
  return Memo().UpdateDialog(DialogID, ParmID, IntValue, StrValue, Mode);
}

public void SetWYSIWYGMode(int Mode)
{
  Memo().SetWYSIWYGMode(Mode);
}

}


/// <summary>
/// Preset EditorGUI flag sets meant for GUIMode.
/// </summary>
public class GUIElements
{

/// <summary>
/// Horizontal ruler plus both scrollbars.
/// </summary>
public const EditorGUI Mini = (EditorGUI.wpguiRuler | EditorGUI.wpguiVertScrollBar | EditorGUI.wpguiHorzScrollBar);
/// <summary>
/// The Mini set plus panels V2 and H1.
/// </summary>
public const EditorGUI Standard = (EditorGUI.wpguiRuler | EditorGUI.wpguiVertScrollBar | EditorGUI.wpguiHorzScrollBar | EditorGUI.wpguiPanelV2 | EditorGUI.wpguiPanelH1);
/// <summary>
/// The Standard set plus the vertical ruler and panel V1.
/// </summary>
public const EditorGUI Maximal = (EditorGUI.wpguiRuler | EditorGUI.wpguiVertScrollBar | EditorGUI.wpguiHorzScrollBar | EditorGUI.wpguiVertRuler | EditorGUI.wpguiPanelV1 | EditorGUI.wpguiPanelV2 | EditorGUI.wpguiPanelH1);
}


/// <summary>
/// Exception that carries only a message text and adds no fields.
/// </summary>
public class EWPCanntoGetInterface : Exception
{
  public EWPCanntoGetInterface(string text) : base(text)
   {
   }
}
}
