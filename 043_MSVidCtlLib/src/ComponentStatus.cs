/*
 * Reports a component's state through IComponent.Status; since active is 0, a default-initialised
 * value reads as StatusActive.
 */
using System;
using System.Security;
using System.Diagnostics.CodeAnalysis;
using IComDataObject = System.Runtime.InteropServices.ComTypes.IDataObject;

namespace MSVidCtlLib {
	#region ComponentStatus Enum

	public enum ComponentStatus
	{
		StatusActive = 0, // = { 0 }
		StatusInactive = 1, // = { 1 }
		StatusUnavailable = 2, // = { 2 }
	}
	#endregion
	

}
