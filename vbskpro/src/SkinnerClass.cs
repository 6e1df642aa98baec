/*
 * Wraps an ActiveX skinning control and a hidden timer interface so that .NET code can call them.
 * SkinnerClass has no managed bodies: each extern member marked InternalCall is forwarded by the
 * runtime to the COM object through one of the interfaces the class implements (_Skinner, Skinner,
 * __Skinner_Event, _ISubclass). Properties appear either as get_/set_ method pairs, whose setters
 * take the value by ref in the VB style, or as ordinary C# properties that take plain assignment.
 * Enum values from skSkinConstants and the other constant types cross the boundary as plain 32-bit
 * integers. Events come back through the __Skinner source interface, and a failing HRESULT from
 * any call reaches the caller as a COMException.
 */
namespace vbskpro
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Runtime-callable wrapper for the skinning control's coclass. ClassInterface None means .NET
    /// generates no class interface of its own, so every member reached through this type comes
    /// from the listed COM interfaces. FControl marks the coclass as a control. Events are
    /// raised through the __Skinner source interface.
    /// </summary>
    [GuidAttribute("C5743C29-5CAB-11D6-82C2-000021B74250")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FControl)]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComImportAttribute()]
    [ComSourceInterfacesAttribute("vbskpro.__Skinner\0\0")]
    public class SkinnerClass : _Skinner, Skinner, __Skinner_Event, _ISubclass
    {
        /// <summary>
        /// Each getter and setter pair shares one DispId because COM treats them as the put and get
        /// halves of a single property. Changing one DispId without the other splits the property,
        /// and late-bound callers stop seeing it.
        /// </summary>
        [DispIdAttribute(1745027130)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_AlwaysOnTop([In] [Out] ref bool p0);
        
        /// <summary>
        /// The bool crosses COM as a VARIANT_BOOL, where true is -1 and false is 0. The marshaler
        /// converts it in both directions, so callers see an ordinary .NET bool and never the raw
        /// -1.
        /// </summary>
        [DispIdAttribute(1745027130)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern bool get_AlwaysOnTop();
        
        /// <summary>
        /// The enum is passed by ref as a 32-bit integer, so the caller needs a variable. For
        /// example, var s = skTitleBarSkinConstants.skGreen; set_TitleBarSkin(ref s) sends 2. C#
        /// lets any int be cast to the enum, so the wrapper does not reject values outside 0 to 3;
        /// what happens to them is up to the component.
        /// </summary>
        [DispIdAttribute(1745027129)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_TitleBarSkin([In] [Out] ref skTitleBarSkinConstants p0);
        
        /// <summary>
        /// The returned integer is cast to the enum without any check. A value the enum does not
        /// name shows up as a bare number, so code that switches on the result needs a default
        /// branch.
        /// </summary>
        [DispIdAttribute(1745027129)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern skTitleBarSkinConstants get_TitleBarSkin();
        
        /// <summary>
        /// skBodySkinConstants and skTitleBarSkinConstants reuse the same small numbers for
        /// different meanings. For example, 0 is skLightGray here but skBlue for the title bar, so
        /// never cast one enum to the other when copying settings.
        /// </summary>
        [DispIdAttribute(1745027128)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_BodySkin([In] [Out] ref skBodySkinConstants p0);
        
        /// <summary>
        /// This is the read half of BodySkin. It shares DispId 1745027128 with set_BodySkin, so a
        /// value written there is the one read back here.
        /// </summary>
        [DispIdAttribute(1745027128)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern skBodySkinConstants get_BodySkin();
        
        /// <summary>
        /// OLE_COLOR is an unsigned 32-bit value whose low three bytes are red, green and blue. For
        /// example, pure red is 0x000000FF and pure blue is 0x00FF0000. A System.Drawing.Color must
        /// be converted, for example with ColorTranslator.ToOle, before it is passed here.
        /// </summary>
        [DispIdAttribute(1745027127)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_TitleBarForeColor([ComAliasName("stdole.OLE_COLOR")] [In] [Out] ref uint p0);
        
        /// <summary>
        /// A returned value whose high byte is 0x80 refers to a system color, not to red, green and
        /// blue bytes. ColorTranslator.FromOle resolves such a value, but a plain byte split would
        /// give a wrong color.
        /// </summary>
        [return: ComAliasName("stdole.OLE_COLOR")]
        [DispIdAttribute(1745027127)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern uint get_TitleBarForeColor();
        
        /// <summary>
        /// ColorTranslator.ToOle returns an int, so cast it before passing it. For example, uint c
        /// = (uint)ColorTranslator.ToOle(Color.Red) gives 0x000000FF, and set_BodyForeColor(ref c)
        /// sends that value. Because of [Out], c may hold a changed value after the call.
        /// </summary>
        [DispIdAttribute(1745027126)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_BodyForeColor([ComAliasName("stdole.OLE_COLOR")] [In] [Out] ref uint p0);
        
        /// <summary>
        /// The same OLE_COLOR layout applies on the way back. Convert the value with
        /// ColorTranslator.FromOle rather than casting it to an ARGB value.
        /// </summary>
        [return: ComAliasName("stdole.OLE_COLOR")]
        [DispIdAttribute(1745027126)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern uint get_BodyForeColor();
        
        /// <summary>
        /// FUiDefault flags this property as the default one shown in design-time tools. It
        /// does not change the marshalling.
        /// </summary>
        [DispIdAttribute(1745027125)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FUiDefault)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_Skin([In] [Out] ref skSkinConstants p0);
        
        /// <summary>
        /// A switch over the result needs cases for 98 and 99 as well as 0 to 5, because
        /// skCreateFromPicture and skCustomSkin are not next to the built-in skins. It also needs a
        /// default branch for numbers the enum does not name.
        /// </summary>
        [DispIdAttribute(1745027125)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FUiDefault)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern skSkinConstants get_Skin();
        
        /// <summary>
        /// DispId -552 is the standard OLE about-box dispatch id that containers call to show the
        /// control's about box. FHidden hides it from browsers, but it is still callable.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        [DispIdAttribute(-552)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void About();
        
        /// <summary>
        /// FNonBrowsable marks the member as non-browsable. This applies to this member and to the
        /// ChSD_ members below, so they are left out of property grids but work at run time.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(1745027096)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_FormIcon([MarshalAs(UnmanagedType.Interface)] [In] [Out] ref stdole.StdPicture p0);
        
        /// <summary>
        /// The picture comes back as an interface pointer wrapped in a runtime callable wrapper. A
        /// null interface pointer arrives as null, so check the result before using it.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(1745027096)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern stdole.StdPicture get_FormIcon();
        
        /// <summary>
        /// This member is hidden (FHidden) like About. It is kept here so that its DispId stays
        /// bound.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispIdAttribute(1745027095)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern string get_Licencia();
        
        /// <summary>
        /// The string travels as a BSTR in both directions because of [In] [Out]. The caller's
        /// variable may therefore hold a different string after the call.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        [DispIdAttribute(1745027095)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_Licencia([MarshalAs(UnmanagedType.BStr)] [In] [Out] ref string p0);
        
        /// <summary>
        /// This call opens a dialog that the component owns. The ChSD_ captions and options are
        /// meant to be set before this call, because they configure that dialog.
        /// </summary>
        [DispIdAttribute(1610809539)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void ShowChangeSkinDialog();
        
        /// <summary>
        /// The method takes no arguments and returns nothing, so the caller only learns that the
        /// call failed through a COMException raised from the failing HRESULT.
        /// </summary>
        [DispIdAttribute(1610809540)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void SaveValuesToRegistry();
        
        /// <summary>
        /// The result is a COM picture and stays a COM object. Release it with
        /// Marshal.ReleaseComObject when you are done with it, if you need the release to happen
        /// before garbage collection.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610809541)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern stdole.StdPicture ExtractSkinPicture();
        
        /// <summary>
        /// This property is a plain int whose meaning the component defines. No enum is exposed for
        /// it, and the same applies to ChSD_HelpButtonBehavior.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(1745027090)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern int get_ChSD_UserAvailableOptions();
        
        /// <summary>
        /// The int is passed through unchanged, with no range check in the wrapper. It shares
        /// DispId 1745027090 with the getter above, so writing a value and reading it back is a
        /// matched round trip.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(1745027090)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_ChSD_UserAvailableOptions([In] [Out] ref int p0);
        
        /// <summary>
        /// The getter returns the VARIANT_BOOL converted to a .NET bool.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(1745027089)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern bool get_ChSD_ShowHelpButton();
        
        /// <summary>
        /// The setter needs a variable, for example bool show = true; set_ChSD_ShowHelpButton(ref
        /// show). A literal cannot be passed to a ref parameter.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(1745027089)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_ChSD_ShowHelpButton([In] [Out] ref bool p0);
        
        /// <summary>
        /// The getter pairs with the setter below through DispId 1745027088. To keep the current
        /// behavior, read this value and write it back unchanged rather than building a number by
        /// hand.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(1745027088)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern int get_ChSD_HelpButtonBehavior();
        
        /// <summary>
        /// As with the other ChSD_ setters, the int goes in by ref, and a value changed by the
        /// component is copied back into the caller's variable.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(1745027088)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_ChSD_HelpButtonBehavior([In] [Out] ref int p0);
        
        /// <summary>
        /// The BStr marshalling converts the string to and from a COM BSTR. A null .NET string is
        /// passed as a null BSTR.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispIdAttribute(1745027087)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern string get_ChSD_FormCaption();
        
        /// <summary>
        /// The caption pairs from here to ChSD_CancelCommandButtonCaption all follow one pattern: a
        /// BSTR getter and a ref BSTR setter that share a DispId. The DispIds count down by one,
        /// from 1745027087 to 1745027076.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(1745027087)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_ChSD_FormCaption([MarshalAs(UnmanagedType.BStr)] [In] [Out] ref string p0);
        
        /// <summary>
        /// The marshaler copies the returned BSTR into a managed string and frees the BSTR, so the
        /// caller owns only the .NET string.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispIdAttribute(1745027086)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern string get_ChSD_ManualSetFrameCaption();
        
        /// <summary>
        /// Pass a string variable by ref. Because of [Out], any change the component makes to the
        /// text is copied back into that variable.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(1745027086)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_ChSD_ManualSetFrameCaption([MarshalAs(UnmanagedType.BStr)] [In] [Out] ref string p0);
        
        /// <summary>
        /// This getter returns the caption text shown beside the title-bar skin choice in the
        /// change-skin dialog.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispIdAttribute(1745027085)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern string get_ChSD_TitleBarSkinComboBoxCaption();
        
        /// <summary>
        /// This setter follows the same ref BSTR pattern as the other ChSD_ caption setters.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(1745027085)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_ChSD_TitleBarSkinComboBoxCaption([MarshalAs(UnmanagedType.BStr)] [In] [Out] ref string p0);
        
        /// <summary>
        /// This getter returns a managed copy of the BSTR, as the other caption getters do.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispIdAttribute(1745027084)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern string get_ChSD_TitleBarForeColorSetCaption();
        
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(1745027084)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_ChSD_TitleBarForeColorSetCaption([MarshalAs(UnmanagedType.BStr)] [In] [Out] ref string p0);
        
        /// <summary>
        /// The body-skin caption works like the title-bar one; the two are separate properties with
        /// their own DispIds.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispIdAttribute(1745027083)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern string get_ChSD_BodySkinComboBoxCaption();
        
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(1745027083)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_ChSD_BodySkinComboBoxCaption([MarshalAs(UnmanagedType.BStr)] [In] [Out] ref string p0);
        
        /// <summary>
        /// This getter reads the caption through DispId 1745027082.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispIdAttribute(1745027082)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern string get_ChSD_BodyForeColorSetCaption();
        
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(1745027082)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_ChSD_BodyForeColorSetCaption([MarshalAs(UnmanagedType.BStr)] [In] [Out] ref string p0);
        
        /// <summary>
        /// The getter and the setter below share DispId 1745027081.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispIdAttribute(1745027081)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern string get_ChSD_ChangeForeColorCaption();
        
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(1745027081)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_ChSD_ChangeForeColorCaption([MarshalAs(UnmanagedType.BStr)] [In] [Out] ref string p0);
        
        /// <summary>
        /// This getter returns a managed copy of the caption for the save-to-file option.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispIdAttribute(1745027080)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern string get_ChSD_SaveToFileCaption();
        
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(1745027080)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_ChSD_SaveToFileCaption([MarshalAs(UnmanagedType.BStr)] [In] [Out] ref string p0);
        
        /// <summary>
        /// This getter returns a managed copy of the caption for the load-from-file option.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispIdAttribute(1745027079)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern string get_ChSD_LoadFromFileCaption();
        
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(1745027079)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_ChSD_LoadFromFileCaption([MarshalAs(UnmanagedType.BStr)] [In] [Out] ref string p0);
        
        /// <summary>
        /// The getter and the setter below share DispId 1745027078.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispIdAttribute(1745027078)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern string get_ChSD_UseSkinFileCaption();
        
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(1745027078)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_ChSD_UseSkinFileCaption([MarshalAs(UnmanagedType.BStr)] [In] [Out] ref string p0);
        
        /// <summary>
        /// The OK and Cancel captions below are the last two of the caption block.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispIdAttribute(1745027077)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern string get_ChSD_OkCommandButtonCaption();
        
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(1745027077)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_ChSD_OkCommandButtonCaption([MarshalAs(UnmanagedType.BStr)] [In] [Out] ref string p0);
        
        /// <summary>
        /// This is the last of the caption pairs counting down from 1745027087; it ends at
        /// 1745027076.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispIdAttribute(1745027076)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern string get_ChSD_CancelCommandButtonCaption();
        
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(1745027076)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_ChSD_CancelCommandButtonCaption([MarshalAs(UnmanagedType.BStr)] [In] [Out] ref string p0);
        
        /// <summary>
        /// The getter returns a managed copy of the component's string. The wrapper does not check
        /// the text in any way.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispIdAttribute(1745027075)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern string get_ChSD_SkinsFolder();
        
        /// <summary>
        /// The string goes in by ref as a BSTR. A null string reaches the component as a null BSTR,
        /// not an empty one.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(1745027075)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_ChSD_SkinsFolder([MarshalAs(UnmanagedType.BStr)] [In] [Out] ref string p0);
        
        /// <summary>
        /// This getter reads the flag as a VARIANT_BOOL and returns it converted to a .NET bool.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(1745027074)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern bool get_ChSD_SaveSkinsFolder();
        
        /// <summary>
        /// This is the last of the non-browsable ChSD_ members; pass a bool variable by ref.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(1745027074)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_ChSD_SaveSkinsFolder([In] [Out] ref bool p0);
        
        /// <summary>
        /// From here on, properties are declared as C# properties whose accessors are each extern
        /// InternalCall. Setting is a plain assignment with no ref variable, for example
        /// skinner.MinButton = skShowElementsConstants.skAutomatic, which sends 2.
        /// </summary>
        [DispIdAttribute(1745027136)]
        public virtual extern vbskpro.skShowElementsConstants MinButton { [MethodImplAttribute(MethodImplOptions.InternalCall)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        /// <summary>
        /// This property uses the same three-value type as MinButton: 0, 1, or 2 for skAutomatic.
        /// </summary>
        [DispIdAttribute(1745027135)]
        public virtual extern vbskpro.skShowElementsConstants MaxButton { [MethodImplAttribute(MethodImplOptions.InternalCall)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        /// <summary>
        /// This property also takes skShowElementsConstants, so an int cast to the enum outside 0
        /// to 2 is passed through unchecked.
        /// </summary>
        [DispIdAttribute(1745027134)]
        public virtual extern vbskpro.skShowElementsConstants CloseButton { [MethodImplAttribute(MethodImplOptions.InternalCall)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        /// <summary>
        /// The bool properties from here on are converted to and from VARIANT_BOOL by the
        /// marshaler, just like the get_/set_ pairs.
        /// </summary>
        [DispIdAttribute(1745027133)]
        public virtual extern bool ChangeSkinButton { [MethodImplAttribute(MethodImplOptions.InternalCall)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        [DispIdAttribute(1745027132)]
        public virtual extern bool CustomButton { [MethodImplAttribute(MethodImplOptions.InternalCall)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        [DispIdAttribute(1745027131)]
        public virtual extern bool HelpButton { [MethodImplAttribute(MethodImplOptions.InternalCall)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        [DispIdAttribute(1745027130)]
        public virtual extern bool MinToBarButton { [MethodImplAttribute(MethodImplOptions.InternalCall)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        [DispIdAttribute(1745027129)]
        public virtual extern bool AlwaysOnTopButton { [MethodImplAttribute(MethodImplOptions.InternalCall)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        /// <summary>
        /// There is only a getter, so assigning SkinToDraw from .NET does not compile. Its value
        /// can only come from the component.
        /// </summary>
        [DispIdAttribute(1745027128)]
        public virtual extern vbskpro.skSkinConstants SkinToDraw { [MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        
        /// <summary>
        /// Only the getter has an explicit MarshalAs Interface. Assigning still hands the component
        /// an interface pointer to the caller's picture object, not a copy of its pixels.
        /// </summary>
        [DispIdAttribute(1745027127)]
        public virtual extern stdole.StdPicture SkinPicture { [MethodImplAttribute(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        /// <summary>
        /// This is a plain bool property with a getter and a setter.
        /// </summary>
        [DispIdAttribute(1745027125)]
        public virtual extern bool SaveToRegistry { [MethodImplAttribute(MethodImplOptions.InternalCall)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        /// <summary>
        /// The font crosses as a StdFont interface pointer. The getter returns a wrapper over the
        /// component's font object.
        /// </summary>
        [DispIdAttribute(1745027124)]
        public virtual extern stdole.StdFont TitleBarFont { [MethodImplAttribute(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        /// <summary>
        /// The tooltip strings from here to HelpButtonToolTipText use DispIds 1745027123 down to
        /// 1745027113 with no gap. Each one marshals its getter result as a BSTR.
        /// </summary>
        [DispIdAttribute(1745027123)]
        public virtual extern string CloseButtonToolTipText { [MethodImplAttribute(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        [DispIdAttribute(1745027122)]
        public virtual extern string MinButtonToolTipText { [MethodImplAttribute(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        [DispIdAttribute(1745027121)]
        public virtual extern string MaxButtonToolTipText { [MethodImplAttribute(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        [DispIdAttribute(1745027120)]
        public virtual extern string RestoreButtonToolTipText { [MethodImplAttribute(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        [DispIdAttribute(1745027119)]
        public virtual extern string MinToBarButtonToolTipText { [MethodImplAttribute(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        /// <summary>
        /// This setter has no explicit MarshalAs, while the getter does. Strings on COM interop
        /// members still default to BSTR.
        /// </summary>
        [DispIdAttribute(1745027118)]
        public virtual extern string RestoreFromBarButtonToolTipText { [MethodImplAttribute(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        [DispIdAttribute(1745027117)]
        public virtual extern string AlwaysOnTopButtonToolTipText { [MethodImplAttribute(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        [DispIdAttribute(1745027116)]
        public virtual extern string AlwaysOnTopDownButtonToolTipText { [MethodImplAttribute(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        [DispIdAttribute(1745027115)]
        public virtual extern string ChangeSkinButtonToolTipText { [MethodImplAttribute(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        [DispIdAttribute(1745027114)]
        public virtual extern string CustomButtonToolTipText { [MethodImplAttribute(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        [DispIdAttribute(1745027113)]
        public virtual extern string HelpButtonToolTipText { [MethodImplAttribute(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        /// <summary>
        /// This property uses the same skNo, skYes and skAutomatic values as MinButton, MaxButton
        /// and CloseButton.
        /// </summary>
        [DispIdAttribute(1745027111)]
        public virtual extern vbskpro.skShowElementsConstants ShowFormIcon { [MethodImplAttribute(MethodImplOptions.InternalCall)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        /// <summary>
        /// This is a bool property; ChangeControlsForeColor below is a separate flag with its own
        /// DispId.
        /// </summary>
        [DispIdAttribute(1745027106)]
        public virtual extern bool ChangeControlsBackColor { [MethodImplAttribute(MethodImplOptions.InternalCall)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        [DispIdAttribute(1745027105)]
        public virtual extern bool ChangeControlsForeColor { [MethodImplAttribute(MethodImplOptions.InternalCall)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        /// <summary>
        /// skApplyToConstants declares no members, so any value has to be written as a cast
        /// integer, such as (skApplyToConstants)n. The wrapper passes it on without checking.
        /// </summary>
        [DispIdAttribute(1745027084)]
        public virtual extern vbskpro.skApplyToConstants ApplyTo { [MethodImplAttribute(MethodImplOptions.InternalCall)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        [DispIdAttribute(1745027081)]
        public virtual extern object FormHeight { [MethodImplAttribute(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)] get; }
        
        /// <summary>
        /// This property is read-only. It has no setter, so the dialog cannot be shown or hidden
        /// through it.
        /// </summary>
        [DispIdAttribute(1745027080)]
        public virtual extern bool ChangeSkinDialogVisible { [MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        
        /// <summary>
        /// This is a bool property with both accessors marshalled as VARIANT_BOOL.
        /// </summary>
        [DispIdAttribute(1745027078)]
        public virtual extern bool Enabled { [MethodImplAttribute(MethodImplOptions.InternalCall)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        /// <summary>
        /// The getter result is marshalled as a BSTR; the setter uses the default string
        /// marshalling for COM, which is also a BSTR.
        /// </summary>
        [DispIdAttribute(1745027076)]
        public virtual extern string SysDisableSkinCaption { [MethodImplAttribute(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        [DispIdAttribute(1745027075)]
        public virtual extern string SysEnableSkinCaption { [MethodImplAttribute(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        /// <summary>
        /// This is the last DispId-tagged property here, at 1745027073.
        /// </summary>
        [DispIdAttribute(1745027073)]
        public virtual extern bool ShowInactiveState { [MethodImplAttribute(MethodImplOptions.InternalCall)] get; [MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        /// <summary>
        /// This property has no DispIdAttribute and no setter, so it can only be read.
        /// </summary>
        public virtual extern bool ChangingAlignedControls { [MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        
        /// <summary>
        /// skSysCommandsConstants declares no members, so the result always appears as a bare
        /// number. Cast it to int to inspect it.
        /// </summary>
        public virtual extern vbskpro.skSysCommandsConstants ShowSysCommands { [MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        
        /// <summary>
        /// This property is read-only and returns a .NET bool converted from the component's value.
        /// </summary>
        public virtual extern bool MinimizedToBar { [MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        
        /// <summary>
        /// Both coordinates are passed by value, unlike the ref setters, so literals can be passed
        /// directly. The wrapper does not state their units or origin.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void MostrarMenuSistema(int x, int y);
        
        /// <summary>
        /// This method takes no arguments and returns nothing. A failing HRESULT from it surfaces
        /// as a COMException.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void PonerProp2AFormsQueYaEstaban();
        
        /// <summary>
        /// Adding the first handler to any of these events makes the runtime advise a sink on the
        /// __Skinner connection point. Removing handlers unadvises it, and the COM object must stay
        /// alive for events to arrive.
        /// </summary>
        public virtual extern event __Skinner_HelpButtonClickEventHandler HelpButtonClick;
        /// <summary>
        /// This event uses the same connection-point sink as HelpButtonClick, so the object raises
        /// all three events through the one __Skinner source interface.
        /// </summary>
        public virtual extern event __Skinner_CustomButtonClickEventHandler CustomButtonClick;
        /// <summary>
        /// This event uses its own delegate type, like the two events above. The handler's
        /// arguments are fixed by that delegate.
        /// </summary>
        public virtual extern event __Skinner_ChangeSkinDialogHelpClickEventHandler ChangeSkinDialogHelpClick;
        
        /// <summary>
        /// This member has no DispId, so it is bound only through the vtable of _ISubclass. Handles
        /// and message parameters are declared as 32-bit ints to match the interface definition.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern int WindowProc([In] int hwnd, [In] int iMsg, [In] int wParam, [In] int lParam);
    }
    
    /// <summary>
    /// This dispatch interface is dual, hidden and non-extensible. Members must keep
    /// their declared order, because early-bound calls go through vtable slots.
    /// </summary>
    [GuidAttribute("014DCECA-B522-11D6-82C2-000021B74250")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [ComImportAttribute()]
    public interface _CTimer
    {
        /// <summary>
        /// Item is a Variant property. Get, Let and Set all share one DispId, following the VB
        /// pattern where Let assigns a value and Set assigns an object reference.
        /// </summary>
        [DispIdAttribute(1073938434)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        object get_Item();
        
        /// <summary>
        /// Use let_Item for plain values and set_Item for object references. If the wrong one is
        /// used, the component may raise a type error or store a different thing.
        /// </summary>
        [DispIdAttribute(1073938434)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        void let_Item([MarshalAs(UnmanagedType.Struct)] [In] ref object Item);
        
        /// <summary>
        /// Item is marked [In] only, without [Out]. Although it is passed by ref, a change the
        /// component makes is not copied back into the caller's variable, unlike the [In] [Out]
        /// setters on SkinnerClass.
        /// </summary>
        [DispIdAttribute(1073938434)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        void set_Item([MarshalAs(UnmanagedType.Struct)] [In] ref object Item);
        
        /// <summary>
        /// The unit of Interval is defined by the component and is not stated in this interface.
        /// </summary>
        [DispIdAttribute(1745027073)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        int get_Interval();
        
        /// <summary>
        /// Because of [In] [Out], the int must be a variable, for example int n = 100;
        /// set_Interval(ref n). The component may leave a different value in n after the call.
        /// </summary>
        [DispIdAttribute(1745027073)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        void set_Interval([In] [Out] ref int p0);
        
        /// <summary>
        /// PulseTimer is hidden (FHidden) but still callable through the interface.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        [DispIdAttribute(1610809347)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void PulseTimer();
    }
}
