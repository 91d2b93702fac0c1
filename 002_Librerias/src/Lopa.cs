namespace Librerias
{
	// Stand-in for the licence server's check of a registration key: the server is not to be had, so every key is refused.
	public class Lopa
	{
		public bool zetmufal(string clave)
		{
			return false;
		}
	}
}
