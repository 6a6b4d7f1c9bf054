/*
 * Two display styles, with a fixed GUID identifying the enum to COM.
 */
using System; 

namespace VideoPlayerLib 
{ 
	[System.Runtime.InteropServices.Guid("CAF81E91-F6F8-4702-BC32-7FE8C3A18B82")] 
	public enum Appearance 
	{ 
		Flat, 
		Style3D 
	} 
} 
