/*
 * Data media numbered 0 to 2, used by the skipping and unzipping delegates.
 */
using System;
using System.Runtime.InteropServices;

namespace BrateRix
{
	[Guid("35DB7C03-BDFD-4DE0-B07E-A0F491652D32")]
	public enum bzDataMedium
	{
		bdmDisk,
		bdmMemory,
		bdmMemoryStream,
	}
}
