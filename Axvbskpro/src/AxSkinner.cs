/*
 * Wraps a COM skinning control for Windows Forms through AxHost, which creates the COM object from
 * the class id passed to the base constructor and then calls AttachInterfaces to store its typed
 * interface in ocx. Each public property and method checks ocx, throws
 * AxHost.InvalidActiveXStateException when it is null, and otherwise forwards to a member of ocx,
 * converting pictures, fonts and colors between OLE and .NET types where needed. Events flow the
 * other way: CreateSink connects an AxSkinnerEventMulticaster to the control's connection point,
 * and the internal RaiseOn methods invoke the delegates stored by the event accessors.
 */
namespace Axvbskpro {
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Windows.Forms;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    /// <summary>
    /// ActiveX Control
    /// </summary>
    [DefaultEvent("HelpButtonClick")]
    [AxHost.ClsidAttribute("{c5743c29-5cab-11d6-82c2-000021b74250}")]
    [DesignTimeVisible(true)]
    public class AxSkinner : AxHost {
        /// <summary>
        /// Sink de eventos
        /// </summary>
        private AxSkinnerEventMulticaster eventMulticaster;
        /// <summary>
        /// Conector para cada uno de los eventos
        /// </summary>
        private ConnectionPointCookie cookie;
        /// <summary>
        /// Each of these ten fields holds the combined delegate list for one event. It is null
        /// while no handler is attached, and the matching RaiseOn method tests for that null before
        /// invoking. Only the event's add and remove accessors write it.
        /// </summary>
        private __Skinner_EnableChangeEventHandler enableChangeHandler;
        /// <summary>
        /// Backs AnyFormUnLoad. It is replaced by a new combined delegate on every add or remove,
        /// not changed in place.
        /// </summary>
        private __Skinner_AnyFormUnLoadEventHandler anyFormUnLoadHandler;
        /// <summary>
        /// Backs AnyFormLoad and is read only by RaiseOnAnyFormLoad.
        /// </summary>
        private __Skinner_AnyFormLoadEventHandler anyFormLoadHandler;
        /// <summary>
        /// Backs AfterShowChangeSkinDialog and stays null until the first subscriber is added.
        /// </summary>
        private __Skinner_AfterShowChangeSkinDialogEventHandler afterShowChangeSkinDialogHandler;
        /// <summary>
        /// Backs BeforeShowChangeSkinDialog and becomes null again once its last subscriber is
        /// removed.
        /// </summary>
        private __Skinner_BeforeShowChangeSkinDialogEventHandler beforeShowChangeSkinDialogHandler;
        /// <summary>
        /// Backs AlwaysOnTopStateChange, which is raised through RaiseOnAlwaysOnTopStateChange.
        /// </summary>
        private __Skinner_AlwaysOnTopStateChangeEventHandler alwaysOnTopStateChangeHandler;
        /// <summary>
        /// Backs MinToBarStateChange, which is raised through RaiseOnMinToBarStateChange.
        /// </summary>
        private __Skinner_MinToBarStateChangeEventHandler minToBarStateChangeHandler;
        /// <summary>
        /// Backs ChangeSkinDialogHelpClick, which is raised through
        /// RaiseOnChangeSkinDialogHelpClick.
        /// </summary>
        private __Skinner_ChangeSkinDialogHelpClickEventHandler changeSkinDialogHelpClickHandler;
        /// <summary>
        /// Backs CustomButtonClick, which is raised through RaiseOnCustomButtonClick.
        /// </summary>
        private __Skinner_CustomButtonClickEventHandler customButtonClickHandler;
        /// <summary>
        /// Backs HelpButtonClick, the class's DefaultEvent, so a designer double-click on the
        /// control creates a handler for this event.
        /// </summary>
        private __Skinner_HelpButtonClickEventHandler helpButtonClickHandler;
        /// <summary>
        /// Control ActiveX a inicializar
        /// </summary>
        private vbskpro._Skinner ocx;
        /// <summary>
        /// Inicializa el contro con los GUIDs correspondientes
        /// </summary>
        public AxSkinner() : 
                base("c5743c29-5cab-11d6-82c2-000021b74250") {
            // Registers About as the routine AxHost runs when the About option is chosen from the
            // control's context menu. About needs ocx, so choosing it before the control is
            // attached throws InvalidActiveXStateException and shows no box.
            SetAboutBoxDelegate(new AboutBoxDelegate(this.About));
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027136)]
        public virtual vbskpro.skShowElementsConstants MinButton {
            // This guard opens every accessor here. ocx is null before AttachInterfaces has run,
            // and it stays null if the cast in AttachInterfaces failed, because that failure is
            // swallowed. In either case the call surfaces as InvalidActiveXStateException naming
            // the property and the kind of access.
            get {
                if ((this.ocx == null)) {
                    // PropertyGet marks a failed read; the setters pass PropertySet, so a stack
                    // trace tells which direction failed.
                    throw new AxHost.InvalidActiveXStateException("MinButton", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Returns the control's own skShowElementsConstants value unchanged.
                // Browsable(false) and DesignerSerializationVisibility.Hidden mean the designer
                // neither shows this value nor writes code for it, so it can only be set at run
                // time.
                return this.ocx.MinButton;
            }
            // Writes straight through to the control. The enum value is not checked here, and
            // whatever the control does with an unexpected member is up to the control.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MinButton", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MinButton = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027135)]
        public virtual vbskpro.skShowElementsConstants MaxButton {
            // Uses the same skShowElementsConstants type as MinButton and is also hidden from the
            // property grid and from designer serialization.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MaxButton", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MaxButton;
            }
            // Assigns the control's MaxButton directly. There is no local cache, so a later read
            // always asks the control again.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MaxButton", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MaxButton = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027134)]
        public virtual vbskpro.skShowElementsConstants CloseButton {
            // Reads the close button setting, which shares the skShowElementsConstants type with
            // the other two caption buttons.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CloseButton", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CloseButton;
            }
            // Forwards the new close button setting without conversion.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CloseButton", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CloseButton = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027133)]
        public virtual bool ChangeSkinButton {
            // Plain bool pass-through: COM booleans reach this code already marshalled as bool, so
            // no conversion step is needed.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ChangeSkinButton", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ChangeSkinButton;
            }
            // Sets the change skin button flag on the control. This property is hidden from the
            // designer, so the value must be set at run time.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ChangeSkinButton", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ChangeSkinButton = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027132)]
        public virtual bool CustomButton {
            // Reads whether the custom button is enabled on the control. Clicks on that button are
            // raised through CustomButtonClick.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CustomButton", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CustomButton;
            }
            // Forwards the custom button flag to the control.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CustomButton", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CustomButton = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027131)]
        public virtual bool HelpButton {
            // Reads the help button flag. Clicks on it reach HelpButtonClick, the default event of
            // this wrapper.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("HelpButton", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.HelpButton;
            }
            // Forwards the help button flag to the control unchanged.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("HelpButton", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HelpButton = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027130)]
        public virtual bool MinToBarButton {
            // Reads the flag for the button whose state change is reported through
            // MinToBarStateChange.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MinToBarButton", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MinToBarButton;
            }
            // Forwards the flag to the control. The current minimized state is read separately
            // through get_MinimizedToBar.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MinToBarButton", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MinToBarButton = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027129)]
        public virtual bool AlwaysOnTopButton {
            // Reads the flag for the always on top button. The window's current state is read
            // separately through get_AlwaysOnTop.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AlwaysOnTopButton", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AlwaysOnTopButton;
            }
            // Forwards the always on top button flag to the control.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AlwaysOnTopButton", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AlwaysOnTopButton = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027128)]
        public virtual vbskpro.skSkinConstants SkinToDraw {
            // The property has no setter, so code that assigns SkinToDraw does not compile. The
            // getter only reads the control's skSkinConstants value.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SkinToDraw", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SkinToDraw;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027127)]
        [ComAliasName("stdole.StdPicture")]
        public virtual System.Drawing.Image SkinPicture {
            // Unlike most neighbours this property lacks Browsable(false), so it appears in the
            // property grid. GetPictureFromIPicture turns the OLE picture returned by the control
            // into a System.Drawing.Image.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SkinPicture", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // A new Image is produced from the OLE picture on each read, so repeated reads are
                // separate conversions rather than one cached object.
                return AxHost.GetPictureFromIPicture(this.ocx.SkinPicture);
            }
            // The setter runs the conversion in reverse: GetIPictureFromPicture builds an OLE
            // picture from the Image.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SkinPicture", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The cast to stdole.StdPicture matches the interop property type, which
                // ComAliasName also records for tools.
                this.ocx.SkinPicture = ((stdole.StdPicture)(AxHost.GetIPictureFromPicture(value)));
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027125)]
        public virtual bool SaveToRegistry {
            // Visible in the property grid but not serialized by the designer. The value is read
            // live from the control each time.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SaveToRegistry", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SaveToRegistry;
            }
            // Forwards the flag to the control. SaveValuesToRegistry is a separate call and is not
            // invoked by this setter.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SaveToRegistry", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SaveToRegistry = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027124)]
        [ComAliasName("stdole.StdFont")]
        public virtual System.Drawing.Font TitleBarFont {
            // GetFontFromIFont converts the control's OLE font into a System.Drawing.Font for .NET
            // callers.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("TitleBarFont", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The conversion runs on every read, so two reads can return distinct Font
                // objects.
                return AxHost.GetFontFromIFont(this.ocx.TitleBarFont);
            }
            // The setter converts in the other direction through GetIFontFromFont.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("TitleBarFont", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The cast to stdole.StdFont matches the interop type named by ComAliasName.
                this.ocx.TitleBarFont = ((stdole.StdFont)(AxHost.GetIFontFromFont(value)));
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027123)]
        public virtual string CloseButtonToolTipText {
            // The tooltip text properties from here on are strings that cross the COM boundary
            // unchanged, with no conversion in either direction.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CloseButtonToolTipText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CloseButtonToolTipText;
            }
            // Forwards the close button tooltip text as given. No length or empty-string check is
            // made here.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CloseButtonToolTipText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CloseButtonToolTipText = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027122)]
        public virtual string MinButtonToolTipText {
            // Reads the minimize button tooltip. It is stored apart from the maximize and restore
            // texts.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MinButtonToolTipText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MinButtonToolTipText;
            }
            // Forwards the minimize tooltip text unchanged.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MinButtonToolTipText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MinButtonToolTipText = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027121)]
        public virtual string MaxButtonToolTipText {
            // Reads the maximize button tooltip. A separate restore tooltip exists, so the two
            // texts are set independently.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MaxButtonToolTipText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MaxButtonToolTipText;
            }
            // Forwards the maximize tooltip text unchanged.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MaxButtonToolTipText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MaxButtonToolTipText = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027120)]
        public virtual string RestoreButtonToolTipText {
            // Reads the restore button tooltip, the counterpart of MaxButtonToolTipText.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("RestoreButtonToolTipText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RestoreButtonToolTipText;
            }
            // Forwards the restore tooltip text unchanged.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("RestoreButtonToolTipText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RestoreButtonToolTipText = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027119)]
        public virtual string MinToBarButtonToolTipText {
            // Reads the tooltip shown for the MinToBar button.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MinToBarButtonToolTipText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MinToBarButtonToolTipText;
            }
            // Forwards the MinToBar tooltip text; RestoreFromBarButtonToolTipText holds the
            // opposite action's text.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MinToBarButtonToolTipText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MinToBarButtonToolTipText = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027118)]
        public virtual string RestoreFromBarButtonToolTipText {
            // Reads the tooltip for restoring from the bar, paired with MinToBarButtonToolTipText.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("RestoreFromBarButtonToolTipText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RestoreFromBarButtonToolTipText;
            }
            // Forwards the restore-from-bar tooltip text unchanged.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("RestoreFromBarButtonToolTipText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RestoreFromBarButtonToolTipText = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027117)]
        public virtual string AlwaysOnTopButtonToolTipText {
            // Reads the first of two always on top tooltips. AlwaysOnTopDownButtonToolTipText
            // below is a separate value.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AlwaysOnTopButtonToolTipText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AlwaysOnTopButtonToolTipText;
            }
            // Forwards the always on top tooltip text unchanged.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AlwaysOnTopButtonToolTipText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AlwaysOnTopButtonToolTipText = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027116)]
        public virtual string AlwaysOnTopDownButtonToolTipText {
            // Reads the second always on top tooltip, kept apart from
            // AlwaysOnTopButtonToolTipText.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AlwaysOnTopDownButtonToolTipText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AlwaysOnTopDownButtonToolTipText;
            }
            // Forwards that second tooltip text unchanged.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AlwaysOnTopDownButtonToolTipText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AlwaysOnTopDownButtonToolTipText = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027115)]
        public virtual string ChangeSkinButtonToolTipText {
            // Reads the change skin button tooltip.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ChangeSkinButtonToolTipText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ChangeSkinButtonToolTipText;
            }
            // Forwards the change skin tooltip text unchanged.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ChangeSkinButtonToolTipText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ChangeSkinButtonToolTipText = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027114)]
        public virtual string CustomButtonToolTipText {
            // Reads the custom button tooltip.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CustomButtonToolTipText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CustomButtonToolTipText;
            }
            // Forwards the custom button tooltip text unchanged.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CustomButtonToolTipText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CustomButtonToolTipText = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027113)]
        public virtual string HelpButtonToolTipText {
            // Reads the help button tooltip, the last of the ten tooltip properties.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("HelpButtonToolTipText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.HelpButtonToolTipText;
            }
            // Forwards the help tooltip text unchanged.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("HelpButtonToolTipText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HelpButtonToolTipText = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027111)]
        public virtual vbskpro.skShowElementsConstants ShowFormIcon {
            // Visible in the property grid, unlike the caption button properties, but still not
            // serialized. It shares the skShowElementsConstants type with MinButton.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ShowFormIcon", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ShowFormIcon;
            }
            // Forwards the icon display setting; get_FormIcon reads the icon picture itself.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ShowFormIcon", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ShowFormIcon = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027106)]
        public virtual bool ChangeControlsBackColor {
            // Reads the flag for changing the back color of controls, as a plain bool.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ChangeControlsBackColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ChangeControlsBackColor;
            }
            // Forwards the back color flag unchanged.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ChangeControlsBackColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ChangeControlsBackColor = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027105)]
        public virtual bool ChangeControlsForeColor {
            // Reads the fore color counterpart of ChangeControlsBackColor.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ChangeControlsForeColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ChangeControlsForeColor;
            }
            // Forwards the fore color flag unchanged.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ChangeControlsForeColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ChangeControlsForeColor = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027084)]
        public virtual vbskpro.skApplyToConstants ApplyTo {
            // Reads the skApplyToConstants value straight from the control.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ApplyTo", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ApplyTo;
            }
            // Forwards the ApplyTo value; no enum range check is made here.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ApplyTo", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ApplyTo = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [DispId(1745027081)]
        public virtual object FormHeight {
            // Read-only and typed object because the control returns a COM VARIANT. The caller
            // must test the runtime type before using the value as a number.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("FormHeight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FormHeight;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027080)]
        public virtual bool ChangeSkinDialogVisible {
            // Read-only. It reports the control's dialog state, and there is no setter because the
            // wrapper only reads it.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ChangeSkinDialogVisible", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ChangeSkinDialogVisible;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027078)]
        public virtual bool CtlEnabled {
            // Named CtlEnabled rather than Enabled because AxHost already inherits
            // Control.Enabled. Reusing that name would hide the Windows Forms member, so this
            // property reaches the COM control's own Enabled instead.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CtlEnabled", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Reads ocx.Enabled, the COM control's flag, which is separate from the host
                // window's Control.Enabled.
                return this.ocx.Enabled;
            }
            // Writing here changes only the COM control's Enabled. The inherited Enabled of the
            // host window is left as it was.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CtlEnabled", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Assigns ocx.Enabled; the exception message still says CtlEnabled, the name
                // callers use.
                this.ocx.Enabled = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027076)]
        public virtual string SysDisableSkinCaption {
            // Reads a caption string directly from the control.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SysDisableSkinCaption", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SysDisableSkinCaption;
            }
            // Forwards the caption unchanged; SysEnableSkinCaption is the paired text.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SysDisableSkinCaption", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SysDisableSkinCaption = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027075)]
        public virtual string SysEnableSkinCaption {
            // Reads the paired enable caption from the control.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SysEnableSkinCaption", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SysEnableSkinCaption;
            }
            // Forwards the enable caption unchanged.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SysEnableSkinCaption", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SysEnableSkinCaption = value;
            }
        }
        /// <summary>
        /// Value de propiedad
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027073)]
        public virtual bool ShowInactiveState {
            // Reads the bool directly from the control.
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ShowInactiveState", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ShowInactiveState;
            }
            // Forwards the flag; it is visible in the property grid but not serialized.
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ShowInactiveState", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ShowInactiveState = value;
            }
        }
        /// <summary>
        /// Evento
        /// </summary>
        public event __Skinner_EnableChangeEventHandler EnableChange {
            // Synchronized locks on this instance, so concurrent adds and removes on this event
            // cannot lose each other's changes to the field.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                // Delegate.Combine returns a new list. For example, adding handler h twice makes
                // each raise call h twice, and adding null leaves the list unchanged.
                this.enableChangeHandler = ((__Skinner_EnableChangeEventHandler)(System.Delegate.Combine(this.enableChangeHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                // Delegate.Remove drops the last matching occurrence. If h was added twice, one
                // remove leaves one copy, and removing the only handler sets the field back to
                // null.
                this.enableChangeHandler = ((__Skinner_EnableChangeEventHandler)(System.Delegate.Remove(this.enableChangeHandler, value)));
            }
        }
        /// <summary>
        /// Evento
        /// </summary>
        public event __Skinner_AnyFormUnLoadEventHandler AnyFormUnLoad {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                // Same combine pattern as EnableChange, applied to anyFormUnLoadHandler.
                this.anyFormUnLoadHandler = ((__Skinner_AnyFormUnLoadEventHandler)(System.Delegate.Combine(this.anyFormUnLoadHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                // Removing a handler that was never added leaves the field as it was, without an
                // error.
                this.anyFormUnLoadHandler = ((__Skinner_AnyFormUnLoadEventHandler)(System.Delegate.Remove(this.anyFormUnLoadHandler, value)));
            }
        }
        /// <summary>
        /// Evento
        /// </summary>
        public event __Skinner_AnyFormLoadEventHandler AnyFormLoad {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                // Appends to anyFormLoadHandler under the instance lock.
                this.anyFormLoadHandler = ((__Skinner_AnyFormLoadEventHandler)(System.Delegate.Combine(this.anyFormLoadHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                // Removes from anyFormLoadHandler under the same lock as add.
                this.anyFormLoadHandler = ((__Skinner_AnyFormLoadEventHandler)(System.Delegate.Remove(this.anyFormLoadHandler, value)));
            }
        }
        /// <summary>
        /// Evento
        /// </summary>
        public event __Skinner_AfterShowChangeSkinDialogEventHandler AfterShowChangeSkinDialog {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                // Appends to afterShowChangeSkinDialogHandler; the cast restores the specific
                // delegate type that Combine loses.
                this.afterShowChangeSkinDialogHandler = ((__Skinner_AfterShowChangeSkinDialogEventHandler)(System.Delegate.Combine(this.afterShowChangeSkinDialogHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                // The cast is needed because Delegate.Remove is typed as returning Delegate.
                this.afterShowChangeSkinDialogHandler = ((__Skinner_AfterShowChangeSkinDialogEventHandler)(System.Delegate.Remove(this.afterShowChangeSkinDialogHandler, value)));
            }
        }
        /// <summary>
        /// Evento
        /// </summary>
        public event __Skinner_BeforeShowChangeSkinDialogEventHandler BeforeShowChangeSkinDialog {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                // Appends to beforeShowChangeSkinDialogHandler under the instance lock.
                this.beforeShowChangeSkinDialogHandler = ((__Skinner_BeforeShowChangeSkinDialogEventHandler)(System.Delegate.Combine(this.beforeShowChangeSkinDialogHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                // Removes from beforeShowChangeSkinDialogHandler; it becomes null when emptied.
                this.beforeShowChangeSkinDialogHandler = ((__Skinner_BeforeShowChangeSkinDialogEventHandler)(System.Delegate.Remove(this.beforeShowChangeSkinDialogHandler, value)));
            }
        }
        /// <summary>
        /// Evento
        /// </summary>
        public event __Skinner_AlwaysOnTopStateChangeEventHandler AlwaysOnTopStateChange {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                // Appends to alwaysOnTopStateChangeHandler under the instance lock.
                this.alwaysOnTopStateChangeHandler = ((__Skinner_AlwaysOnTopStateChangeEventHandler)(System.Delegate.Combine(this.alwaysOnTopStateChangeHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                // Removes from alwaysOnTopStateChangeHandler under the same lock.
                this.alwaysOnTopStateChangeHandler = ((__Skinner_AlwaysOnTopStateChangeEventHandler)(System.Delegate.Remove(this.alwaysOnTopStateChangeHandler, value)));
            }
        }
        /// <summary>
        /// Evento
        /// </summary>
        public event __Skinner_MinToBarStateChangeEventHandler MinToBarStateChange {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                // Appends to minToBarStateChangeHandler under the instance lock.
                this.minToBarStateChangeHandler = ((__Skinner_MinToBarStateChangeEventHandler)(System.Delegate.Combine(this.minToBarStateChangeHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                // Removes from minToBarStateChangeHandler under the same lock.
                this.minToBarStateChangeHandler = ((__Skinner_MinToBarStateChangeEventHandler)(System.Delegate.Remove(this.minToBarStateChangeHandler, value)));
            }
        }
        /// <summary>
        /// Evento
        /// </summary>
        public event __Skinner_ChangeSkinDialogHelpClickEventHandler ChangeSkinDialogHelpClick {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                // Appends to changeSkinDialogHelpClickHandler under the instance lock.
                this.changeSkinDialogHelpClickHandler = ((__Skinner_ChangeSkinDialogHelpClickEventHandler)(System.Delegate.Combine(this.changeSkinDialogHelpClickHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                // Removes from changeSkinDialogHelpClickHandler under the same lock.
                this.changeSkinDialogHelpClickHandler = ((__Skinner_ChangeSkinDialogHelpClickEventHandler)(System.Delegate.Remove(this.changeSkinDialogHelpClickHandler, value)));
            }
        }
        /// <summary>
        /// Evento
        /// </summary>
        public event __Skinner_CustomButtonClickEventHandler CustomButtonClick {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                // Appends to customButtonClickHandler under the instance lock.
                this.customButtonClickHandler = ((__Skinner_CustomButtonClickEventHandler)(System.Delegate.Combine(this.customButtonClickHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                // Removes from customButtonClickHandler under the same lock.
                this.customButtonClickHandler = ((__Skinner_CustomButtonClickEventHandler)(System.Delegate.Remove(this.customButtonClickHandler, value)));
            }
        }
        /// <summary>
        /// Evento
        /// </summary>
        public event __Skinner_HelpButtonClickEventHandler HelpButtonClick {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                // Appends to helpButtonClickHandler. This is the default event, so
                // designer-generated handlers are added here.
                this.helpButtonClickHandler = ((__Skinner_HelpButtonClickEventHandler)(System.Delegate.Combine(this.helpButtonClickHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                // Removes from helpButtonClickHandler under the same lock.
                this.helpButtonClickHandler = ((__Skinner_HelpButtonClickEventHandler)(System.Delegate.Remove(this.helpButtonClickHandler, value)));
            }
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual bool get_ChangingAlignedControls() {
            // Exposed as a get_ method instead of a property, so callers use parentheses and there
            // is no matching setter. The guard reports MethodInvoke rather than PropertyGet.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_ChangingAlignedControls", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Reads the ChangingAlignedControls property of ocx, although the wrapper presents it
            // as a method.
            return this.ocx.ChangingAlignedControls;
        }
        /// <summary>
        /// Invokes MostrarMenuSistema on the ActiveX control.
        /// </summary>
        /// <param name="x">x</param>
        /// <param name="y">y</param>
        public virtual void MostrarMenuSistema(int x, int y) {
            // Guarded like every method here; x and y must only be set once ocx is attached.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("MostrarMenuSistema", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Passes the two ints unchanged; the wrapper applies no coordinate conversion.
            this.ocx.MostrarMenuSistema(x, y);
        }
        /// <summary>
        /// Invokes PonerProp2AFormsQueYaEstaban on the ActiveX control.
        /// </summary>
        public virtual void PonerProp2AFormsQueYaEstaban() {
            // Takes no arguments and returns nothing, so its effect is visible only through the
            // control's own state.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("PonerProp2AFormsQueYaEstaban", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Forwards the call as is; any COM error it raises reaches the caller, because no try
            // block surrounds it.
            this.ocx.PonerProp2AFormsQueYaEstaban();
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual vbskpro.skSysCommandsConstants get_ShowSysCommands() {
            // Reads the ShowSysCommands property of ocx as a skSysCommandsConstants value.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_ShowSysCommands", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ShowSysCommands;
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual bool get_MinimizedToBar() {
            // Reads the MinimizedToBar property of ocx. MinToBarStateChange is the event for
            // changes to that state.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_MinimizedToBar", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.MinimizedToBar;
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual bool get_ChSD_SaveSkinsFolder() {
            // This and the following get_ChSD methods call a get_ method on ocx instead of a
            // property, and return its result without conversion.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_ChSD_SaveSkinsFolder", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Returns the bool as given by the control.
            return this.ocx.get_ChSD_SaveSkinsFolder();
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual string get_ChSD_SkinsFolder() {
            // Returns the folder string as given; no path checking or normalizing happens here.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_ChSD_SkinsFolder", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // An empty or null string from the control is passed through unchanged.
            return this.ocx.get_ChSD_SkinsFolder();
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual string get_ChSD_CancelCommandButtonCaption() {
            // Returns the caption text exactly as the control supplies it.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_ChSD_CancelCommandButtonCaption", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ChSD_CancelCommandButtonCaption();
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual string get_ChSD_OkCommandButtonCaption() {
            // Returns the caption text unchanged.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_ChSD_OkCommandButtonCaption", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ChSD_OkCommandButtonCaption();
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual string get_ChSD_UseSkinFileCaption() {
            // Returns the caption text unchanged.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_ChSD_UseSkinFileCaption", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ChSD_UseSkinFileCaption();
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual string get_ChSD_LoadFromFileCaption() {
            // Returns the caption text unchanged.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_ChSD_LoadFromFileCaption", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ChSD_LoadFromFileCaption();
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual string get_ChSD_SaveToFileCaption() {
            // Returns the caption text unchanged.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_ChSD_SaveToFileCaption", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ChSD_SaveToFileCaption();
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual string get_ChSD_ChangeForeColorCaption() {
            // Returns the caption text unchanged.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_ChSD_ChangeForeColorCaption", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ChSD_ChangeForeColorCaption();
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual string get_ChSD_BodyForeColorSetCaption() {
            // Returns the caption text unchanged.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_ChSD_BodyForeColorSetCaption", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ChSD_BodyForeColorSetCaption();
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual string get_ChSD_BodySkinComboBoxCaption() {
            // Returns the caption text unchanged.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_ChSD_BodySkinComboBoxCaption", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ChSD_BodySkinComboBoxCaption();
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual string get_ChSD_TitleBarForeColorSetCaption() {
            // Returns the caption text unchanged.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_ChSD_TitleBarForeColorSetCaption", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ChSD_TitleBarForeColorSetCaption();
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual string get_ChSD_TitleBarSkinComboBoxCaption() {
            // Returns the caption text unchanged.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_ChSD_TitleBarSkinComboBoxCaption", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ChSD_TitleBarSkinComboBoxCaption();
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual string get_ChSD_ManualSetFrameCaption() {
            // Returns the caption text unchanged.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_ChSD_ManualSetFrameCaption", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ChSD_ManualSetFrameCaption();
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual string get_ChSD_FormCaption() {
            // Returns the caption text unchanged.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_ChSD_FormCaption", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ChSD_FormCaption();
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual int get_ChSD_HelpButtonBehavior() {
            // Returns a raw int, not an enum, so callers receive the control's number as is.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_ChSD_HelpButtonBehavior", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ChSD_HelpButtonBehavior();
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual bool get_ChSD_ShowHelpButton() {
            // Returns the bool unchanged.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_ChSD_ShowHelpButton", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ChSD_ShowHelpButton();
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual int get_ChSD_UserAvailableOptions() {
            // Returns a raw int as the control gives it; the wrapper attaches no meaning to it.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_ChSD_UserAvailableOptions", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ChSD_UserAvailableOptions();
        }
        /// <summary>
        /// Invokes ExtractSkinPicture on the ActiveX control.
        /// </summary>
        /// <returns>Returns System.Drawing.Image</returns>
        public virtual System.Drawing.Image ExtractSkinPicture() {
            // Unlike the SkinPicture getter, this is a method call on the control, and its result
            // is converted afterwards.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("ExtractSkinPicture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // GetPictureFromIPicture wraps the control's OLE picture in a new System.Drawing.Image
            // on every call.
            return AxHost.GetPictureFromIPicture(this.ocx.ExtractSkinPicture());
        }
        /// <summary>
        /// Invokes SaveValuesToRegistry on the ActiveX control.
        /// </summary>
        public virtual void SaveValuesToRegistry() {
            // A method separate from the SaveToRegistry property; calling it does not change that
            // property here.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("SaveValuesToRegistry", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Forwards the call with no arguments; any COM failure reaches the caller.
            this.ocx.SaveValuesToRegistry();
        }
        /// <summary>
        /// Invokes ShowChangeSkinDialog on the ActiveX control.
        /// </summary>
        public virtual void ShowChangeSkinDialog() {
            // Same guard as the other methods, so showing the dialog needs an attached control.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("ShowChangeSkinDialog", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Forwards the call; any events it causes arrive through the sink connected in
            // CreateSink.
            this.ocx.ShowChangeSkinDialog();
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual string get_Licencia() {
            // Returns the control's string as is.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_Licencia", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_Licencia();
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual System.Drawing.Image get_FormIcon() {
            // Returns an Image converted from the OLE picture the control reports.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_FormIcon", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // GetPictureFromIPicture converts the control's picture into a new Image on each call.
            return AxHost.GetPictureFromIPicture(this.ocx.get_FormIcon());
        }
        /// <summary>
        /// Invokes About on the ActiveX control.
        /// </summary>
        public virtual void About() {
            // Also the About box delegate set in the constructor, so a designer request ends here
            // and needs ocx to be non-null.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("About", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Forwards the request; the About box itself comes from the control.
            this.ocx.About();
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual vbskpro.skSkinConstants get_Skin() {
            // Returns the control's skSkinConstants value through a get_ method on ocx.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_Skin", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_Skin();
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual System.Drawing.Color get_BodyForeColor() {
            // GetColorFromOleColor turns the OLE_COLOR value from the control into a
            // System.Drawing.Color.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_BodyForeColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // A new Color value is built on each call; nothing is cached.
            return AxHost.GetColorFromOleColor(this.ocx.get_BodyForeColor());
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual System.Drawing.Color get_TitleBarForeColor() {
            // Same conversion as get_BodyForeColor, applied to the title bar color.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_TitleBarForeColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Converts the OLE_COLOR value to a Color on each call.
            return AxHost.GetColorFromOleColor(this.ocx.get_TitleBarForeColor());
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual vbskpro.skBodySkinConstants get_BodySkin() {
            // Returns the control's skBodySkinConstants value unchanged.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_BodySkin", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_BodySkin();
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual vbskpro.skTitleBarSkinConstants get_TitleBarSkin() {
            // Returns the control's skTitleBarSkinConstants value unchanged.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_TitleBarSkin", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_TitleBarSkin();
        }
        /// <summary>
        /// Devuelve el valor de la propiedad
        /// </summary>
        public virtual bool get_AlwaysOnTop() {
            // Reads the current always on top state from the control. Changes to it are reported
            // through AlwaysOnTopStateChange.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_AlwaysOnTop", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AlwaysOnTop();
        }
        /// <summary>
        /// AxHost calls this to connect events. The multicaster is built first because the cookie
        /// constructor needs it as the sink object.
        /// </summary>
        protected override void CreateSink() {
            try {
                // The multicaster gets this instance, which gives it access to the internal
                // RaiseOn methods.
                this.eventMulticaster = new AxSkinnerEventMulticaster(this);
                // ConnectionPointCookie finds the control's connection point for the __Skinner
                // interface and advises the sink on it. If ocx is null or that step fails, the
                // exception is swallowed, cookie stays unset, and no events arrive.
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(vbskpro.__Skinner));
            }
            catch (Exception) {
            }
        }
        /// <summary>
        /// AxHost calls this to disconnect events. Any exception is swallowed, including one caused
        /// by a cookie that CreateSink never set, so teardown continues.
        /// </summary>
        protected override void DetachSink() {
            try {
                // Disconnect unadvises the sink, so no further COM events reach the RaiseOn
                // methods through this cookie.
                this.cookie.Disconnect();
            }
            catch (Exception) {
            }
        }
        /// <summary>
        /// AxHost calls this after creating the COM object. It is the only place ocx is assigned,
        /// so every guard in the class depends on it.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                // The cast to vbskpro._Skinner asks the COM object for that interface. If it
                // fails, the exception is swallowed and ocx keeps its earlier value, null at
                // first, so later calls throw InvalidActiveXStateException.
                this.ocx = ((vbskpro._Skinner)(this.GetOcx()));
            }
            catch (Exception) {
            }
        }
        /// <summary>
        /// Activador de evento
        /// </summary>
        internal void RaiseOnEnableChange(object sender, __Skinner_EnableChangeEvent e) {
            // The null test skips the call when no handler is attached. Otherwise subscribers run
            // in the order they were added, and an exception from one stops the rest and
            // propagates to the caller.
            if ((this.enableChangeHandler != null)) {
                this.enableChangeHandler(sender, e);
            }
        }
        /// <summary>
        /// Activador de evento
        /// </summary>
        internal void RaiseOnAnyFormUnLoad(object sender, __Skinner_AnyFormUnLoadEvent e) {
            // Does nothing when anyFormUnLoadHandler is null; otherwise it passes the sender and
            // the event object through unchanged.
            if ((this.anyFormUnLoadHandler != null)) {
                this.anyFormUnLoadHandler(sender, e);
            }
        }
        /// <summary>
        /// Activador de evento
        /// </summary>
        internal void RaiseOnAnyFormLoad(object sender, __Skinner_AnyFormLoadEvent e) {
            // Does nothing when anyFormLoadHandler is null; otherwise it invokes each subscriber
            // in order.
            if ((this.anyFormLoadHandler != null)) {
                this.anyFormLoadHandler(sender, e);
            }
        }
        /// <summary>
        /// Activador de evento
        /// </summary>
        internal void RaiseOnAfterShowChangeSkinDialog(object sender, __Skinner_AfterShowChangeSkinDialogEvent e) {
            // Does nothing when afterShowChangeSkinDialogHandler is null; otherwise it passes the
            // arguments through unchanged.
            if ((this.afterShowChangeSkinDialogHandler != null)) {
                this.afterShowChangeSkinDialogHandler(sender, e);
            }
        }
        /// <summary>
        /// Activador de evento
        /// </summary>
        internal void RaiseOnBeforeShowChangeSkinDialog(object sender, __Skinner_BeforeShowChangeSkinDialogEvent e) {
            // Does nothing when beforeShowChangeSkinDialogHandler is null; otherwise it invokes
            // each subscriber in order.
            if ((this.beforeShowChangeSkinDialogHandler != null)) {
                this.beforeShowChangeSkinDialogHandler(sender, e);
            }
        }
        /// <summary>
        /// Activador de evento
        /// </summary>
        internal void RaiseOnAlwaysOnTopStateChange(object sender, __Skinner_AlwaysOnTopStateChangeEvent e) {
            // Does nothing when alwaysOnTopStateChangeHandler is null; otherwise it passes the
            // arguments through unchanged.
            if ((this.alwaysOnTopStateChangeHandler != null)) {
                this.alwaysOnTopStateChangeHandler(sender, e);
            }
        }
        /// <summary>
        /// Activador de evento
        /// </summary>
        internal void RaiseOnMinToBarStateChange(object sender, __Skinner_MinToBarStateChangeEvent e) {
            // Does nothing when minToBarStateChangeHandler is null; otherwise it invokes each
            // subscriber in order.
            if ((this.minToBarStateChangeHandler != null)) {
                this.minToBarStateChangeHandler(sender, e);
            }
        }
        /// <summary>
        /// Activador de evento
        /// </summary>
        internal void RaiseOnChangeSkinDialogHelpClick(object sender, __Skinner_ChangeSkinDialogHelpClickEvent e) {
            // Does nothing when changeSkinDialogHelpClickHandler is null; otherwise it passes the
            // arguments through unchanged.
            if ((this.changeSkinDialogHelpClickHandler != null)) {
                this.changeSkinDialogHelpClickHandler(sender, e);
            }
        }
        /// <summary>
        /// Activador de evento
        /// </summary>
        internal void RaiseOnCustomButtonClick(object sender, __Skinner_CustomButtonClickEvent e) {
            // Does nothing when customButtonClickHandler is null; otherwise it invokes each
            // subscriber in order.
            if ((this.customButtonClickHandler != null)) {
                this.customButtonClickHandler(sender, e);
            }
        }
        /// <summary>
        /// Activador de evento
        /// </summary>
        internal void RaiseOnHelpButtonClick(object sender, __Skinner_HelpButtonClickEvent e) {
            // Does nothing when helpButtonClickHandler is null; otherwise it passes the arguments
            // through unchanged.
            if ((this.helpButtonClickHandler != null)) {
                this.helpButtonClickHandler(sender, e);
            }
        }
    }
}
