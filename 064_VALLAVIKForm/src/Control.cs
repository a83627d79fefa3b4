namespace VALLAVIKForm
{
	using System.Runtime.InteropServices;

	// Coclass interfaces: each carries the Guid of its class's default interface (IControl,
	// IDataAutoWrapper), so `new Control()` creates the ControlClass component.
	[ComImport]
	[Guid("E205BEC6-692D-11D2-8D1B-006008319779")]
	[CoClass(typeof(ControlClass))]
	public interface Control : IControl, ControlEvents_Event
	{
	}

	[ComImport]
	[Guid("E205BEC0-692D-11D2-8D1B-006008319779")]
	[CoClass(typeof(DataObjectClass))]
	public interface DataObject : IDataAutoWrapper
	{
	}

	// The code gives no Guid or members for ReturnBoolean: the events only hand it on to the
	// handlers.
	public interface ReturnBoolean
	{
	}
}
