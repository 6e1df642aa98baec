/*
 * Wraps each callback that arrives through vbskpro.__Skinner into a small mutable event object and
 * passes it to the owning AxSkinner through the matching RaiseOn method. It then copies every
 * field of that object back into the callback's ref parameters. Handlers subscribed on the
 * AxSkinner side can therefore read the values and also overwrite them, and the overwritten values
 * are what the caller of the callback holds afterward. Each callback has its own argument class
 * and its own delegate type, which takes the sender and that argument object.
 */
using System;
namespace Axvbskpro
{
	/// <summary>
	/// Carries the flag of an EnableChange callback; the field is public and writable so that a
	/// handler's change can be copied back to the caller.
	/// </summary>
	public class __Skinner_EnableChangeEvent
	{
		public bool skinIsEnabled;
		
		public __Skinner_EnableChangeEvent(bool skinIsEnabled)
		{
			this.skinIsEnabled = skinIsEnabled;
		}
	}
	
	/// <summary>
	/// Argument for AnyFormUnLoad; all three fields are read back into the callback's ref
	/// parameters after the handlers run, so reassigning any of them changes what the caller gets.
	/// </summary>
	public class __Skinner_AnyFormUnLoadEvent
	{
		public string formName;
		public object formObject;
		public vbskpro.Skinner nSkinner;
		
		public __Skinner_AnyFormUnLoadEvent(string formName, object formObject, vbskpro.Skinner nSkinner)
		{
			this.formName = formName;
			this.formObject = formObject;
			this.nSkinner = nSkinner;
		}
	}
	
	/// <summary>
	/// Same shape and same copy-back as the unload argument, used for AnyFormLoad.
	/// </summary>
	public class __Skinner_AnyFormLoadEvent
	{
		public string formName;
		public object formObject;
		public vbskpro.Skinner nSkinner;
		
		public __Skinner_AnyFormLoadEvent(string formName, object formObject, vbskpro.Skinner nSkinner)
		{
			this.formName = formName;
			this.formObject = formObject;
			this.nSkinner = nSkinner;
		}
	}
	
	/// <summary>
	/// Argument for AfterShowChangeSkinDialog; a handler may overwrite skinWasChanged before it is
	/// copied back.
	/// </summary>
	public class __Skinner_AfterShowChangeSkinDialogEvent
	{
		public string formName;
		public bool skinWasChanged;
		public vbskpro.Skinner nSkinner;
		
		public __Skinner_AfterShowChangeSkinDialogEvent(string formName, bool skinWasChanged, vbskpro.Skinner nSkinner)
		{
			this.formName = formName;
			this.skinWasChanged = skinWasChanged;
			this.nSkinner = nSkinner;
		}
	}
	
	/// <summary>
	/// Only the form name travels with BeforeShowChangeSkinDialog, and it is also copied back after
	/// the handlers run.
	/// </summary>
	public class __Skinner_BeforeShowChangeSkinDialogEvent
	{
		public string formName;
		
		public __Skinner_BeforeShowChangeSkinDialogEvent(string formName)
		{
			this.formName = formName;
		}
	}
	
	/// <summary>
	/// Holds the form name and the always-on-top flag for AlwaysOnTopStateChange; both are written
	/// back.
	/// </summary>
	public class __Skinner_AlwaysOnTopStateChangeEvent
	{
		public string formName;
		public bool alwaysOnTopState;
		
		public __Skinner_AlwaysOnTopStateChangeEvent(string formName, bool alwaysOnTopState)
		{
			this.formName = formName;
			this.alwaysOnTopState = alwaysOnTopState;
		}
	}
	
	/// <summary>
	/// Holds the form name and the minimized-to-bar flag for MinToBarStateChange; both are written
	/// back.
	/// </summary>
	public class __Skinner_MinToBarStateChangeEvent
	{
		public string formName;
		public bool minimizedToBarState;
		
		public __Skinner_MinToBarStateChangeEvent(string formName, bool minimizedToBarState)
		{
			this.formName = formName;
			this.minimizedToBarState = minimizedToBarState;
		}
	}
	
	/// <summary>
	/// Click arguments carry only the form name; this one is for ChangeSkinDialogHelpClick.
	/// </summary>
	public class __Skinner_ChangeSkinDialogHelpClickEvent
	{
		public string formName;
		
		public __Skinner_ChangeSkinDialogHelpClickEvent(string formName)
		{
			this.formName = formName;
		}
	}
	
	public class __Skinner_CustomButtonClickEvent
	{
		public string formName;
		
		public __Skinner_CustomButtonClickEvent(string formName)
		{
			this.formName = formName;
		}
	}
	
	public class __Skinner_HelpButtonClickEvent
	{
		public string formName;
		
		public __Skinner_HelpButtonClickEvent(string formName)
		{
			this.formName = formName;
		}
	}
	
	
	/// <summary>
	/// Receives the callbacks and forwards each one to the AxSkinner given at construction, which
	/// is also passed as the sender of every event.
	/// </summary>
	public class AxSkinnerEventMulticaster: vbskpro.__Skinner
	{
		/// <summary>
		/// Target of every RaiseOn call; it is set once in the constructor and never replaced.
		/// </summary>
		AxSkinner parent;
		
		public AxSkinnerEventMulticaster(AxSkinner parent)
		{
			this.parent = parent;
		}
		
		/// <summary>
		/// Example: the caller passes true, a handler sets e.skinIsEnabled to false, and after the
		/// call the caller's variable holds false.
		/// </summary>
		public virtual void EnableChange(ref bool skinIsEnabled)
		{
			__Skinner_EnableChangeEvent e = new __Skinner_EnableChangeEvent(skinIsEnabled);
			parent.RaiseOnEnableChange(parent, e);
			// The copy-back runs only after RaiseOnEnableChange returns; if that call throws, the
			// ref parameter keeps its original value.
			skinIsEnabled = e.skinIsEnabled;
		}
		
		public virtual void AnyFormUnLoad(ref string formName, ref object formObject, ref vbskpro.Skinner nSkinner)
		{
			__Skinner_AnyFormUnLoadEvent e = new __Skinner_AnyFormUnLoadEvent(formName, formObject, nSkinner);
			parent.RaiseOnAnyFormUnLoad(parent, e);
			// formObject and nSkinner are written back along with the name, so a handler that
			// replaces either object also changes the caller's reference.
			formName = e.formName;
			formObject = e.formObject;
			nSkinner = e.nSkinner;
		}
		
		public virtual void AnyFormLoad(ref string formName, ref object formObject, ref vbskpro.Skinner nSkinner)
		{
			__Skinner_AnyFormLoadEvent e = new __Skinner_AnyFormLoadEvent(formName, formObject, nSkinner);
			parent.RaiseOnAnyFormLoad(parent, e);
			formName = e.formName;
			formObject = e.formObject;
			nSkinner = e.nSkinner;
		}
		
		/// <summary>
		/// skinWasChanged goes in, is exposed to handlers and comes back out; nSkinner makes the
		/// same round trip.
		/// </summary>
		public virtual void AfterShowChangeSkinDialog(ref string formName, ref bool skinWasChanged, ref vbskpro.Skinner nSkinner)
		{
			__Skinner_AfterShowChangeSkinDialogEvent e = new __Skinner_AfterShowChangeSkinDialogEvent(formName, skinWasChanged, nSkinner);
			parent.RaiseOnAfterShowChangeSkinDialog(parent, e);
			formName = e.formName;
			skinWasChanged = e.skinWasChanged;
			nSkinner = e.nSkinner;
		}
		
		/// <summary>
		/// This and the methods below follow the same three steps: build the argument from the ref
		/// values, raise through parent, then copy the fields back.
		/// </summary>
		public virtual void BeforeShowChangeSkinDialog(ref string formName)
		{
			__Skinner_BeforeShowChangeSkinDialogEvent e = new __Skinner_BeforeShowChangeSkinDialogEvent(formName);
			parent.RaiseOnBeforeShowChangeSkinDialog(parent, e);
			formName = e.formName;
		}
		
		public virtual void AlwaysOnTopStateChange(ref string formName, ref bool alwaysOnTopState)
		{
			__Skinner_AlwaysOnTopStateChangeEvent e = new __Skinner_AlwaysOnTopStateChangeEvent(formName, alwaysOnTopState);
			parent.RaiseOnAlwaysOnTopStateChange(parent, e);
			formName = e.formName;
			alwaysOnTopState = e.alwaysOnTopState;
		}
		
		public virtual void MinToBarStateChange(ref string formName, ref bool minimizedToBarState)
		{
			__Skinner_MinToBarStateChangeEvent e = new __Skinner_MinToBarStateChangeEvent(formName, minimizedToBarState);
			parent.RaiseOnMinToBarStateChange(parent, e);
			formName = e.formName;
			minimizedToBarState = e.minimizedToBarState;
		}
		
		public virtual void ChangeSkinDialogHelpClick(ref string formName)
		{
			__Skinner_ChangeSkinDialogHelpClickEvent e = new __Skinner_ChangeSkinDialogHelpClickEvent(formName);
			parent.RaiseOnChangeSkinDialogHelpClick(parent, e);
			formName = e.formName;
		}
		
		public virtual void CustomButtonClick(ref string formName)
		{
			__Skinner_CustomButtonClickEvent e = new __Skinner_CustomButtonClickEvent(formName);
			parent.RaiseOnCustomButtonClick(parent, e);
			formName = e.formName;
		}
		
		public virtual void HelpButtonClick(ref string formName)
		{
			__Skinner_HelpButtonClickEvent e = new __Skinner_HelpButtonClickEvent(formName);
			parent.RaiseOnHelpButtonClick(parent, e);
			// Writing the name back means a handler that reassigns e.formName changes the string
			// the caller holds once this method returns.
			formName = e.formName;
		}
	}
	
	// for event EnableChange :
	[Serializable()]
	public delegate void __Skinner_EnableChangeEventHandler(object sender, __Skinner_EnableChangeEvent e);
	
	// for event AnyFormUnLoad :
	[Serializable()]
	public delegate void __Skinner_AnyFormUnLoadEventHandler(object sender, __Skinner_AnyFormUnLoadEvent e);
	
	// for event AnyFormLoad :
	[Serializable()]
	public delegate void __Skinner_AnyFormLoadEventHandler(object sender, __Skinner_AnyFormLoadEvent e);
	
	// for event AfterShowChangeSkinDialog :
	[Serializable()]
	public delegate void __Skinner_AfterShowChangeSkinDialogEventHandler(object sender, __Skinner_AfterShowChangeSkinDialogEvent e);
	
	// for event BeforeShowChangeSkinDialog :
	[Serializable()]
	public delegate void __Skinner_BeforeShowChangeSkinDialogEventHandler(object sender, __Skinner_BeforeShowChangeSkinDialogEvent e);
	
	// for event AlwaysOnTopStateChange :
	[Serializable()]
	public delegate void __Skinner_AlwaysOnTopStateChangeEventHandler(object sender, __Skinner_AlwaysOnTopStateChangeEvent e);
	
	// for event MinToBarStateChange :
	[Serializable()]
	public delegate void __Skinner_MinToBarStateChangeEventHandler(object sender, __Skinner_MinToBarStateChangeEvent e);
	
	// for event ChangeSkinDialogHelpClick :
	[Serializable()]
	public delegate void __Skinner_ChangeSkinDialogHelpClickEventHandler(object sender, __Skinner_ChangeSkinDialogHelpClickEvent e);
	
	// for event CustomButtonClick :
	[Serializable()]
	public delegate void __Skinner_CustomButtonClickEventHandler(object sender, __Skinner_CustomButtonClickEvent e);
	
	// for event HelpButtonClick :
	[Serializable()]
	public delegate void __Skinner_HelpButtonClickEventHandler(object sender, __Skinner_HelpButtonClickEvent e);
}
