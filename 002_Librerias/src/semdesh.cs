namespace Librerias
{
	// Where lefot says which database server the program uses.
	public class semdesh
	{
		public string Servidor { get; private set; }

		public void Conexion(string host)
		{
			this.Servidor = host;
		}
	}
}
