using Microsoft.Win32;

namespace Librerias
{
	// Reads the host ERP's folders from the registry: 1 gives its installation folder, 0 its data folder.
	public class Mauon
	{
		public string infer(byte tipo, string producto)
		{
			using (RegistryKey registryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\" + producto))
			{
				if (registryKey == null)
				{
					return "";
				}
				object valor = registryKey.GetValue(tipo == 1 ? "DirectorioBase" : "DirectorioDatos");
				return valor == null ? "" : valor.ToString();
			}
		}
	}
}
