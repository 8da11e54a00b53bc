using System.Runtime.InteropServices;
namespace WbemScripting
{
	// The coclass interfaces that the wrapper classes implement and that the other interfaces
	// return, each with only the members that the files use.
	public interface SWbemProperty : ISWbemProperty
	{
	}

	public interface SWbemPropertySet : ISWbemPropertySet
	{
	}

	public interface SWbemQualifier : ISWbemQualifier
	{
	}

	public interface SWbemQualifierSet : ISWbemQualifierSet
	{
	}

	public interface SWbemRefreshableItem : ISWbemRefreshableItem
	{
	}

	public interface SWbemRefresher : ISWbemRefresher
	{
	}

	public interface ISWbemSink
	{
		[DispId(1)]
		void Cancel();
	}

	public interface SWbemSink : ISWbemSink
	{
	}

	// The event side of SWbemSinkClass; the files subscribe to none of its events.
	public interface ISWbemSinkEvents_Event
	{
	}

	// Taken by SWbemRefresher.Add and AddEnum; the files call none of its members.
	public interface SWbemServicesEx
	{
	}
}
