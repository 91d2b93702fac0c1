using Microsoft.Win32;

namespace Librerias
{
	// The stored registration: the key kept in the registry, given back only while the licence server accepts it.
	public class yonoku
	{
		public string sutaku(string producto)
		{
			using (RegistryKey registryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Librerias" + producto))
			{
				object valor = registryKey == null ? null : registryKey.GetValue("Registro");
				if (valor == null || !new Lopa().zetmufal(valor.ToString()))
				{
					return "";
				}
				return valor.ToString();
			}
		}
	}
}
