using System;

namespace Librerias
{
	// The site code shown to the user: a code made from this machine's name.
	public class auytoteg
	{
		public string remannce()
		{
			uint codigo = 2166136261;
			foreach (char c in Environment.MachineName.ToUpper())
			{
				codigo = unchecked((codigo ^ c) * 16777619);
			}
			return codigo.ToString("X8");
		}
	}
}
