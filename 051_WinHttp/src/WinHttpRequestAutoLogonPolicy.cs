/*
 * Auto-logon choices passed to SetAutoLogonPolicy; their implicit values are 0, 1 and 2.
 */
namespace WinHttp;
using System;
using System.Runtime.InteropServices;

[Guid("9D8A6DF8-13DE-4B1F-A330-67C719D62514")]
public enum WinHttpRequestAutoLogonPolicy
{
	AutoLogonPolicy_Always,

	AutoLogonPolicy_OnlyIfBypassProxy,

	AutoLogonPolicy_Never
}
