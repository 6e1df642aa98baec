/*
 * Declares the COM interop surface of a component that paints custom title bars and bodies on
 * windows, with no managed logic behind any member: every call is routed by the runtime into the
 * COM object. The _GSubclass and _ISubclass pair handles message interception: a caller attaches a
 * sink for a window and message, the sink's WindowProc receives those messages, and messages the
 * sink does not consume go back through CallOldWindowProc. _Skinner carries the skin, colour,
 * button, caption and dialog settings, and the ChSD_ values must be set before the dialog is
 * opened. __Skinner and __CTimer are dispatch source interfaces whose events reach managed
 * handlers through the __Skinner_Event and __CTimer_Event interfaces. The coclass interfaces
 * Skinner, CTimer, GSubclass and ISubclass let code create the component with new.
 */
using System.Runtime.InteropServices;

namespace vbskpro {

  /// <summary>
  /// Hidden, dual, OLE Automation interface that attaches an _ISubclass sink to window messages. It
  /// is not a dispatch-only interface, so calls bind through the vtable and the methods must stay
  /// in type-library order. Reordering, inserting or removing a member shifts every later slot and
  /// calls the wrong native function.
  /// </summary>
  [System.Runtime.InteropServices.ComImport]
  [System.Runtime.InteropServices.GuidAttribute("014DCEC9-B522-11D6-82C2-000021B74250")]
  [System.Runtime.InteropServices.TypeLibTypeAttribute(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
  public interface _GSubclass {
    /// <summary>
    /// Registers iwp to receive iMsg for the window hwnd. The sink is passed by ref, as the type
    /// library declares it. The component decides which messages reach the sink, so a sink only
    /// sees messages it was attached for.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1610809345)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void AttachMessage([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref vbskpro._ISubclass iwp, [System.Runtime.InteropServices.In] int hwnd, [System.Runtime.InteropServices.In] int iMsg);
    
    /// <summary>
    /// Takes the same triple as AttachMessage. Detaching must name the same sink, window and
    /// message that were attached.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1610809346)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void DetachMessage([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref vbskpro._ISubclass iwp, [System.Runtime.InteropServices.In] int hwnd, [System.Runtime.InteropServices.In] int iMsg);
    
    /// <summary>
    /// Forwards a message to the window procedure that was in place before subclassing. The return
    /// value is that procedure's result. A WindowProc that handles a message only partly passes it
    /// on through here.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1610809347)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    int CallOldWindowProc([System.Runtime.InteropServices.In] int hwnd, [System.Runtime.InteropServices.In] int iMsg, [System.Runtime.InteropServices.In] int wParam, [System.Runtime.InteropServices.In] int lParam);
  }
  
  /// <summary>
  /// Callback interface the caller implements to receive the window messages attached through
  /// _GSubclass. Its single method occupies the first custom vtable slot, so the signature must
  /// match the type library exactly.
  /// </summary>
  [System.Runtime.InteropServices.ComImport]
  [System.Runtime.InteropServices.GuidAttribute("014DCEBA-B522-11D6-82C2-000021B74250")]
  [System.Runtime.InteropServices.TypeLibTypeAttribute(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
  public interface _ISubclass {
    /// <summary>
    /// Return the value the message expects as its result. For messages the handler does not
    /// consume, return the result of CallOldWindowProc.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1610809344)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    int WindowProc([System.Runtime.InteropServices.In] int hwnd, [System.Runtime.InteropServices.In] int iMsg, [System.Runtime.InteropServices.In] int wParam, [System.Runtime.InteropServices.In] int lParam);
  }
  
  /// <summary>
  /// Main skinning interface. It is dual, so vtable order follows the type library and no member
  /// may be reordered. Each property is a get_/set_ pair sharing one DispId. Setters take the value
  /// by ref because the type library declares the argument ByRef. Callers pass a local variable,
  /// and the component may write back through it.
  /// </summary>
  [System.Runtime.InteropServices.ComImport]
  [System.Runtime.InteropServices.GuidAttribute("014DCEBD-B522-11D6-82C2-000021B74250")]
  [System.Runtime.InteropServices.TypeLibTypeAttribute(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
  public interface _Skinner {
    /// <summary>
    /// Keeps the skinned window above other windows while true.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027130)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_AlwaysOnTop([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref bool p0);
    
    /// <summary>
    /// Getter half of AlwaysOnTop. It returns the flag directly rather than through a ref argument,
    /// so only the setter can have its value written back. Across the COM boundary the bool travels
    /// as a VARIANT_BOOL, where true is -1 and false is 0. Like every _Skinner method without
    /// PreserveSig, a failing HRESULT surfaces here as a COMException rather than as a return code.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027130)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    bool get_AlwaysOnTop();
    
    /// <summary>
    /// The title-bar skin, chosen independently of BodySkin.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027129)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_TitleBarSkin([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref vbskpro.skTitleBarSkinConstants p0);
    
    /// <summary>
    /// Returns the title-bar skin as skTitleBarSkinConstants. The component's 32-bit value is cast
    /// to the enum as it stands, so a number with no named member still comes back as an enum
    /// value, and a switch over it needs a default branch.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027129)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    vbskpro.skTitleBarSkinConstants get_TitleBarSkin();
    
    /// <summary>
    /// Setter for the body skin. The argument is a ref to a local, so read the local again after
    /// the call if the value the component actually applied matters, because it may differ from the
    /// one passed in.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027128)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_BodySkin([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref vbskpro.skBodySkinConstants p0);
    
    /// <summary>
    /// Getter for the body skin. It shares DispId 1745027128 with set_BodySkin, so a late-bound
    /// caller reaches either one through the same id with a property-get or property-put flag.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027128)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    vbskpro.skBodySkinConstants get_BodySkin();
    
    /// <summary>
    /// OLE_COLOR is carried as a 32-bit unsigned value, not System.Drawing.Color. Convert with
    /// ColorTranslator.ToOle and FromOle to keep system-colour values intact.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027127)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_TitleBarForeColor([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] ref uint p0);
    
    /// <summary>
    /// Returns the title-bar text colour as a raw OLE_COLOR. ComAliasName only records the stdole
    /// alias for tools, so the value crosses as a plain 32-bit number. In the COLORREF layout red
    /// sits in the low byte, so 0x000000FF is pure red and 0x00FF0000 is pure blue.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027127)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
    uint get_TitleBarForeColor();
    
    /// <summary>
    /// Setter for the body text colour, taking the same OLE_COLOR form as the title-bar colour.
    /// Passing a System.Drawing.Color's ToArgb value instead would put alpha in the high byte and
    /// blue in the low byte, giving a different colour.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027126)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_BodyForeColor([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] ref uint p0);
    
    /// <summary>
    /// Getter for the body text colour. It is the counterpart of set_BodyForeColor, and the two
    /// share DispId 1745027126.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027126)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
    uint get_BodyForeColor();
    
    /// <summary>
    /// Marked FUiDefault, so this is the property a designer treats as the default. It shares its
    /// DispId with get_Skin below.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027125)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FUiDefault)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_Skin([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref vbskpro.skSkinConstants p0);
    
    /// <summary>
    /// Getter paired with set_Skin. Both carry FUiDefault and DispId 1745027125, so a designer that
    /// asks for the default property reaches this pair.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027125)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FUiDefault)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    vbskpro.skSkinConstants get_Skin();
    
    /// <summary>
    /// DispId -552 is the standard DISPID_ABOUTBOX, which hosts use to show the About box. It is
    /// hidden from browsing.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(-552)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void About();
    
    /// <summary>
    /// FNonBrowsable: usable from code but not listed by property browsers. The picture is passed
    /// as an interface reference, by ref.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027096)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_FormIcon([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref stdole.StdPicture p0);
    
    /// <summary>
    /// Returns the form icon as a runtime callable wrapper over the component's picture object.
    /// Like its setter, it is FNonBrowsable, so it is reached from code only.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027096)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
    stdole.StdPicture get_FormIcon();
    
    /// <summary>
    /// Hidden string property marshalled as a BSTR. A null string crosses as a null BSTR.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027095)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
    string get_Licencia();
    
    /// <summary>
    /// Setter for the hidden Licencia string. Because p0 is a ref BSTR, the marshaller hands the
    /// component a BSTR copy of the string and turns whatever the component leaves there into a new
    /// managed string on return.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027095)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_Licencia([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
    
    /// <summary>
    /// Opens the skin-selection dialog. The ChSD_ properties below configure that dialog, so set
    /// them before calling this. Help clicks inside the dialog arrive as the
    /// ChangeSkinDialogHelpClick event.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1610809539)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void ShowChangeSkinDialog();
    
    /// <summary>
    /// Persists the current settings to the registry. Changes made after this call are not saved
    /// until it is called again.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1610809540)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void SaveValuesToRegistry();
    
    /// <summary>
    /// Returns the current skin as a picture object. The caller owns the returned COM reference.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1610809541)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
    stdole.StdPicture ExtractSkinPicture();
    
    /// <summary>
    /// Int flags controlling what the user may change in the dialog. The individual bit meanings
    /// come from the component.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027090)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    int get_ChSD_UserAvailableOptions();
    
    /// <summary>
    /// Setter for the dialog option flags. Set it before ShowChangeSkinDialog so that the dialog
    /// opens with these options in effect.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027090)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_ChSD_UserAvailableOptions([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref int p0);
    
    /// <summary>
    /// When true, the dialog shows a help button. How it acts is governed by
    /// ChSD_HelpButtonBehavior.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027089)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    bool get_ChSD_ShowHelpButton();
    
    /// <summary>
    /// Setter for the help-button flag, as a ref bool that crosses as a VARIANT_BOOL. Turning it on
    /// lets the dialog raise ChangeSkinDialogHelpClick on the event interface.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027089)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_ChSD_ShowHelpButton([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref bool p0);
    
    /// <summary>
    /// Getter for the help button's behaviour as a plain int. Its values are defined by the
    /// component, and nothing in these declarations constrains them to a range.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027088)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    int get_ChSD_HelpButtonBehavior();
    
    /// <summary>
    /// Setter for the help button's behaviour. It only affects the dialog when ChSD_ShowHelpButton
    /// is true, so set both before opening the dialog.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027088)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_ChSD_HelpButtonBehavior([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref int p0);
    
    /// <summary>
    /// The ChSD_ caption properties set the text of individual dialog controls. All are BSTRs
    /// passed by ref on set.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027087)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
    string get_ChSD_FormCaption();
    
    /// <summary>
    /// Setter for the dialog form's caption. It is a ref BSTR like the other caption setters, and a
    /// null string crosses as a null BSTR rather than an empty one.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027087)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_ChSD_FormCaption([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
    
    /// <summary>
    /// Getter for the caption of the dialog's manual-setting frame. It returns a fresh managed
    /// string converted from the component's BSTR.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027086)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
    string get_ChSD_ManualSetFrameCaption();
    
    /// <summary>
    /// Setter for the manual-setting frame caption. It takes effect the next time the dialog is
    /// opened by ShowChangeSkinDialog.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027086)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_ChSD_ManualSetFrameCaption([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
    
    /// <summary>
    /// Getter for the label shown beside the title-bar skin combo box in the dialog.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027085)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
    string get_ChSD_TitleBarSkinComboBoxCaption();
    
    /// <summary>
    /// Setter for the title-bar skin combo box label. It shares DispId 1745027085 with its getter.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027085)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_ChSD_TitleBarSkinComboBoxCaption([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
    
    /// <summary>
    /// Getter for the caption of the control that sets the title-bar text colour in the dialog.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027084)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
    string get_ChSD_TitleBarForeColorSetCaption();
    
    /// <summary>
    /// Setter for the title-bar text colour caption, passed by ref as a BSTR.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027084)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_ChSD_TitleBarForeColorSetCaption([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
    
    /// <summary>
    /// Getter for the label shown beside the body skin combo box in the dialog.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027083)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
    string get_ChSD_BodySkinComboBoxCaption();
    
    /// <summary>
    /// Setter for the body skin combo box label. Together with the title-bar label, it names the
    /// two separate skin choices offered by the dialog.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027083)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_ChSD_BodySkinComboBoxCaption([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
    
    /// <summary>
    /// Getter for the caption of the control that sets the body text colour in the dialog.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027082)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
    string get_ChSD_BodyForeColorSetCaption();
    
    /// <summary>
    /// Setter for the body text colour caption. It shares DispId 1745027082 with its getter.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027082)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_ChSD_BodyForeColorSetCaption([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
    
    /// <summary>
    /// Getter for the caption of the dialog's change-colour control.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027081)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
    string get_ChSD_ChangeForeColorCaption();
    
    /// <summary>
    /// Setter for the change-colour caption, passed by ref as a BSTR.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027081)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_ChSD_ChangeForeColorCaption([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
    
    /// <summary>
    /// Getter for the caption of the dialog's save-to-file control.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027080)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
    string get_ChSD_SaveToFileCaption();
    
    /// <summary>
    /// Setter for the save-to-file caption. Like every ChSD_ member, it is FNonBrowsable, so it is
    /// set from code rather than in a property grid.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027080)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_ChSD_SaveToFileCaption([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
    
    /// <summary>
    /// Getter for the caption of the dialog's load-from-file control.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027079)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
    string get_ChSD_LoadFromFileCaption();
    
    /// <summary>
    /// Setter for the load-from-file caption, passed by ref as a BSTR.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027079)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_ChSD_LoadFromFileCaption([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
    
    /// <summary>
    /// Getter for the caption of the dialog's use-skin-file control.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027078)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
    string get_ChSD_UseSkinFileCaption();
    
    /// <summary>
    /// Setter for the use-skin-file caption. It shares DispId 1745027078 with its getter.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027078)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_ChSD_UseSkinFileCaption([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
    
    /// <summary>
    /// Getter for the text of the dialog's OK button.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027077)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
    string get_ChSD_OkCommandButtonCaption();
    
    /// <summary>
    /// Setter for the OK button text. A null string crosses as a null BSTR.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027077)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_ChSD_OkCommandButtonCaption([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
    
    /// <summary>
    /// Getter for the text of the dialog's Cancel button.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027076)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
    string get_ChSD_CancelCommandButtonCaption();
    
    /// <summary>
    /// Setter for the Cancel button text. It is the last caption setter before the skins-folder
    /// members.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027076)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_ChSD_CancelCommandButtonCaption([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
    
    /// <summary>
    /// Folder the dialog uses for skin files. ChSD_SaveSkinsFolder decides whether a folder chosen
    /// there is kept.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027075)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
    string get_ChSD_SkinsFolder();
    
    /// <summary>
    /// Setter for the skins folder, passed as a ref BSTR path. The marshaller passes the string
    /// through as given and checks nothing about the path.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027075)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_ChSD_SkinsFolder([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
    
    /// <summary>
    /// Getter for whether a folder chosen in the dialog is kept. The flag crosses as a
    /// VARIANT_BOOL.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027074)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    bool get_ChSD_SaveSkinsFolder();
    
    /// <summary>
    /// Setter for that flag. It is the last member with explicit get_ and set_ methods, and the C#
    /// properties below continue the vtable straight after it.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027074)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void set_ChSD_SaveSkinsFolder([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref bool p0);
    
    /// <summary>
    /// The members that AxSkinner forwards beyond those above, appended after them so the earlier
    /// vtable slots stay where they are. The read-only ones have a getter alone.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027136)]
    vbskpro.skShowElementsConstants MinButton { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Each C# property here compiles to a getter followed by a setter, taking two consecutive
    /// slots. Unlike the ref setters above, a property setter passes its value by value, so nothing
    /// the component does to it reaches the caller.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027135)]
    vbskpro.skShowElementsConstants MaxButton { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Sets how the close button is shown, using the same skShowElementsConstants enum as the
    /// minimise and maximise buttons.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027134)]
    vbskpro.skShowElementsConstants CloseButton { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Plain bool toggle for the change-skin button, crossing as a VARIANT_BOOL in both directions.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027133)]
    bool ChangeSkinButton { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Toggle for the custom button. Clicks on it arrive as the CustomButtonClick event, at DispId
    /// 2 on __Skinner.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027132)]
    bool CustomButton { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Toggle for the help button on the skinned window itself. Clicks on it arrive as
    /// HelpButtonClick, at DispId 1, not as the dialog's help event.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027131)]
    bool HelpButton { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Toggle for the minimise-to-bar button. The MinToBarStateChange event and the read-only
    /// MinimizedToBar property both report the resulting state.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027130)]
    bool MinToBarButton { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Toggle for the always-on-top button. Its state changes are reported through
    /// AlwaysOnTopStateChange, while the AlwaysOnTop property holds the state itself.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027129)]
    bool AlwaysOnTopButton { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Read-only, so it compiles to a single getter method and takes one vtable slot instead of
    /// two.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027128)]
    vbskpro.skSkinConstants SkinToDraw { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
    
    /// <summary>
    /// Picture of the skin as an interface reference. The getter's return value is marshalled as an
    /// interface, and the setter passes its reference by value.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027127)]
    stdole.StdPicture SkinPicture { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Plain bool property, read and written directly, unlike the ByRef setters above. It is
    /// separate from the SaveValuesToRegistry method.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027125)]
    bool SaveToRegistry { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Font used on the title bar, carried as a stdole StdFont interface. Assigning a font passes
    /// the reference, so whether the component copies it or keeps the object is up to the
    /// component.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027124)]
    stdole.StdFont TitleBarFont { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Tooltip text for the close button. Each ToolTipText property here is a BSTR string with a
    /// getter and a setter.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027123)]
    string CloseButtonToolTipText { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Tooltip text for the minimise button.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027122)]
    string MinButtonToolTipText { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Tooltip text for the maximise button. The restore tooltip is kept separately in
    /// RestoreButtonToolTipText.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027121)]
    string MaxButtonToolTipText { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Tooltip text for the restore button.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027120)]
    string RestoreButtonToolTipText { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Tooltip text for the minimise-to-bar button.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027119)]
    string MinToBarButtonToolTipText { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Tooltip text for the button that restores a window from the bar, the counterpart of the
    /// minimise-to-bar tooltip.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027118)]
    string RestoreFromBarButtonToolTipText { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Tooltip text for the always-on-top button. The companion property below holds the text for
    /// its down state.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027117)]
    string AlwaysOnTopButtonToolTipText { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Tooltip text for the always-on-top button in its down state.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027116)]
    string AlwaysOnTopDownButtonToolTipText { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Tooltip text for the change-skin button.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027115)]
    string ChangeSkinButtonToolTipText { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Tooltip text for the custom button.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027114)]
    string CustomButtonToolTipText { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Tooltip text for the help button on the skinned window.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027113)]
    string HelpButtonToolTipText { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Controls how the form icon is shown, using skShowElementsConstants. The icon picture itself
    /// is set through FormIcon.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027111)]
    vbskpro.skShowElementsConstants ShowFormIcon { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Bool switch for whether the component changes the back colour of the window's controls.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027106)]
    bool ChangeControlsBackColor { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Bool switch for whether the component changes the fore colour of the window's controls. It
    /// is set independently of the back-colour switch.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027105)]
    bool ChangeControlsForeColor { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Scope setting typed as skApplyToConstants. The enum value is passed through as a 32-bit
    /// integer.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027084)]
    vbskpro.skApplyToConstants ApplyTo { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Read-only VARIANT, since MarshalAs Struct maps object to VARIANT. The boxed type follows the
    /// variant's tag: VT_I4 arrives as int, VT_R8 as double and VT_EMPTY as null, so test the
    /// runtime type before converting.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027081)]
    object FormHeight { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] get; }
    
    /// <summary>
    /// Read-only flag, so it compiles to one getter slot and cannot be set from managed code.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027080)]
    bool ChangeSkinDialogVisible { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
    
    /// <summary>
    /// Read-write bool. The EnableChange event at DispId 10 carries a related skinIsEnabled flag by
    /// ref.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027078)]
    bool Enabled { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Caption string, BSTR in both directions. It pairs with SysEnableSkinCaption below.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027076)]
    string SysDisableSkinCaption { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Caption string paired with SysDisableSkinCaption. It shares DispId 1745027075 with
    /// ChSD_SkinsFolder.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027075)]
    string SysEnableSkinCaption { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// Bool for whether the inactive state is shown. It is the last member that declares a DispId.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1745027073)]
    bool ShowInactiveState { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    
    /// <summary>
    /// It has no DispIdAttribute. Calls through this interface bind by vtable slot, so managed
    /// callers reach it all the same, and its getter occupies one slot.
    /// </summary>
    bool ChangingAlignedControls { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
    
    /// <summary>
    /// Getter-only, returning skSysCommandsConstants as the component's 32-bit value cast to the
    /// enum.
    /// </summary>
    vbskpro.skSysCommandsConstants ShowSysCommands { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
    
    /// <summary>
    /// Getter-only bool. The MinToBarStateChange event carries the same kind of state in its
    /// minimizedToBarState argument.
    /// </summary>
    bool MinimizedToBar { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
    
    /// <summary>
    /// Takes two ints by value with no In or Out attributes, so each crosses as a 32-bit integer
    /// and nothing is written back. A failing HRESULT becomes a COMException.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void MostrarMenuSistema(int x, int y);
    
    /// <summary>
    /// Takes no arguments and returns nothing. As the last declared member it fixes the end of the
    /// vtable, so any member added later has to go below it.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void PonerProp2AFormsQueYaEstaban();
  }
  
  /// <summary>
  /// Dispatch-only source interface for timer events. It is hidden and non-extensible, and events
  /// are matched by DispId rather than by slot.
  /// </summary>
  [System.Runtime.InteropServices.ComImport]
  [System.Runtime.InteropServices.GuidAttribute("014DCECC-B522-11D6-82C2-000021B74250")]
  [System.Runtime.InteropServices.TypeLibTypeAttribute(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
  [System.Runtime.InteropServices.InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
  public interface __CTimer {
    /// <summary>
    /// PreserveSig: the event is invoked without HRESULT-to-exception translation, as event sinks
    /// require.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void ThatTime();
  }
  
  /// <summary>
  /// Delegate for the ThatTime event. It takes no arguments, matching the source method.
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void __CTimer_ThatTimeEventHandler();
  
  /// <summary>
  /// Dispatch-only source interface for the skinner's ten events. Sinks are matched by DispId 1 to
  /// 10, so these ids must not change. Every argument is passed by ref, and a sink may write back
  /// through it.
  /// </summary>
  [System.Runtime.InteropServices.ComImport]
  [System.Runtime.InteropServices.TypeLibTypeAttribute(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
  [System.Runtime.InteropServices.InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
  [System.Runtime.InteropServices.GuidAttribute("014DCEC2-B522-11D6-82C2-000021B74250")]
  public interface __Skinner {
    /// <summary>
    /// Raised when the help button on the skinned window is clicked.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void HelpButtonClick([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string formName);
    
    /// <summary>
    /// Raised when the custom button on the skinned window is clicked.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(2)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void CustomButtonClick([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string formName);
    
    /// <summary>
    /// Raised from the skin-selection dialog's help button, which is separate from HelpButtonClick.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(3)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void ChangeSkinDialogHelpClick([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string formName);
    
    /// <summary>
    /// Raised with the form name and the new minimise-to-bar state, both by ref. The state is the
    /// same notion read back through MinimizedToBar.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(4)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void MinToBarStateChange([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string formName, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref bool minimizedToBarState);
    
    /// <summary>
    /// Raised with the form name and the always-on-top state, both by ref, so a handler sees the
    /// state at the moment of the change.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(5)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void AlwaysOnTopStateChange([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string formName, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref bool alwaysOnTopState);
    
    /// <summary>
    /// Carries only the form name. It sits at DispId 6, directly before AfterShowChangeSkinDialog
    /// at DispId 7.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(6)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void BeforeShowChangeSkinDialog([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string formName);
    
    /// <summary>
    /// Besides the form name, it carries whether the skin was changed and a Skinner interface
    /// reference. All three are by ref, so a handler may replace the Skinner reference it receives.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(7)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void AfterShowChangeSkinDialog([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string formName, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref bool skinWasChanged, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref vbskpro.Skinner nSkinner);
    
    /// <summary>
    /// formObject crosses as IDispatch, so a handler gets a plain object that is reachable only
    /// through late binding, for example through dynamic or reflection.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(8)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void AnyFormLoad([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string formName, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] ref object formObject, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref vbskpro.Skinner nSkinner);
    
    /// <summary>
    /// Same three arguments as AnyFormLoad, in the same order and with the same marshalling, at
    /// DispId 9.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(9)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void AnyFormUnLoad([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string formName, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] ref object formObject, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref vbskpro.Skinner nSkinner);
    
    /// <summary>
    /// It is the only event without a formName argument. It carries the skinIsEnabled flag by ref
    /// as a VARIANT_BOOL.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(10)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void EnableChange([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref bool skinIsEnabled);
  }
  
  /// <summary>
  /// Event delegates are not COM-visible. Each one takes no arguments: the sink helper raises it
  /// for its __Skinner source method and leaves the method's arguments aside.
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void __Skinner_ChangeSkinDialogHelpClickEventHandler();
  
  /// <summary>
  /// Handler type for CustomButtonClick. Like the other handler delegates here, it has an empty
  /// parameter list.
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void __Skinner_CustomButtonClickEventHandler();
  
  /// <summary>
  /// Handler type for HelpButtonClick, used by the first event on __Skinner_Event.
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void __Skinner_HelpButtonClickEventHandler();
  
  /// <summary>
  /// Coclass interfaces: each stands for its class's default interface and, where the class has
  /// one, its event interface, so that "new Skinner()" and the like create the coclass.
  /// </summary>
  [System.Runtime.InteropServices.ComImport]
  [System.Runtime.InteropServices.GuidAttribute("014DCEBD-B522-11D6-82C2-000021B74250")]
  [System.Runtime.InteropServices.CoClass(typeof(vbskpro.SkinnerClass))]
  public interface Skinner : vbskpro._Skinner, vbskpro.__Skinner_Event {
  }
  
  /// <summary>
  /// Coclass interface whose CoClass attribute makes new CTimer() create CTimerClass. It joins
  /// _CTimer with __CTimer_Event, so the ThatTime event is available on the same reference.
  /// </summary>
  [System.Runtime.InteropServices.ComImport]
  [System.Runtime.InteropServices.GuidAttribute("014DCECA-B522-11D6-82C2-000021B74250")]
  [System.Runtime.InteropServices.CoClass(typeof(vbskpro.CTimerClass))]
  public interface CTimer : vbskpro._CTimer, vbskpro.__CTimer_Event {
  }
  
  /// <summary>
  /// Its IID is the same as _GSubclass's, so a query for either interface reaches the same
  /// implementation. It has no event interface.
  /// </summary>
  [System.Runtime.InteropServices.ComImport]
  [System.Runtime.InteropServices.GuidAttribute("014DCEC9-B522-11D6-82C2-000021B74250")]
  [System.Runtime.InteropServices.CoClass(typeof(vbskpro.GSubclassClass))]
  public interface GSubclass : vbskpro._GSubclass {
  }
  
  /// <summary>
  /// Its IID is the same as _ISubclass's, and new ISubclass() creates ISubclassClass. A sink passed
  /// to AttachMessage is typed as _ISubclass.
  /// </summary>
  [System.Runtime.InteropServices.ComImport]
  [System.Runtime.InteropServices.GuidAttribute("014DCEBA-B522-11D6-82C2-000021B74250")]
  [System.Runtime.InteropServices.CoClass(typeof(vbskpro.ISubclassClass))]
  public interface ISubclass : vbskpro._ISubclass {
  }
  
  /// <summary>
  /// Managed event interfaces over the source interfaces. Adding or removing a handler goes
  /// through the provider named here, which advises a sink helper on the control's connection
  /// point.
  /// </summary>
  [System.Runtime.InteropServices.ComEventInterface(typeof(vbskpro.__Skinner), typeof(vbskpro.__Skinner_EventProvider))]
  [System.Runtime.InteropServices.ComVisible(false)]
  public interface __Skinner_Event {
    /// <summary>
    /// Managed route to DispId 1. Subscribing with += goes through the provider named in
    /// ComEventInterface, and handlers do not receive the formName argument.
    /// </summary>
    event vbskpro.__Skinner_HelpButtonClickEventHandler HelpButtonClick;
    /// <summary>
    /// Managed route to DispId 2, the custom button click.
    /// </summary>
    event vbskpro.__Skinner_CustomButtonClickEventHandler CustomButtonClick;
    /// <summary>
    /// Managed route to DispId 3, the help button inside the skin dialog.
    /// </summary>
    event vbskpro.__Skinner_ChangeSkinDialogHelpClickEventHandler ChangeSkinDialogHelpClick;
  }
  
  /// <summary>
  /// Event interface for the timer, backed by __CTimer as the source and __CTimer_EventProvider as
  /// the provider, in the same pattern as __Skinner_Event.
  /// </summary>
  [System.Runtime.InteropServices.ComEventInterface(typeof(vbskpro.__CTimer), typeof(vbskpro.__CTimer_EventProvider))]
  [System.Runtime.InteropServices.ComVisible(false)]
  public interface __CTimer_Event {
    /// <summary>
    /// Managed event for DispId 1 on __CTimer. Handlers take no arguments, matching ThatTime.
    /// </summary>
    event vbskpro.__CTimer_ThatTimeEventHandler ThatTime;
  }
}
