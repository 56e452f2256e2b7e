using System;
using System.Runtime.InteropServices;
using System.Threading;

namespace EasyTEFSiTef
{
	internal sealed partial class IEasyTEFCliSiTefEvents_EventProvider
	{
		/// <summary>
		/// Disconnects every sink still advised and releases the connection point. Dispose runs it
		/// through reflection; the GC runs it for a provider never disposed. A finalizer must not
		/// throw, so exceptions are swallowed.
		/// </summary>
		~IEasyTEFCliSiTefEvents_EventProvider()
		{
			try
			{
				Monitor.Enter(this);
				if (this.m_ConnectionPoint != null)
				{
					foreach (IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper in this.m_aEventSinkHelpers)
					{
						this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
					}
					Marshal.ReleaseComObject(this.m_ConnectionPoint);
				}
			}
			catch (Exception)
			{
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
	}
}
