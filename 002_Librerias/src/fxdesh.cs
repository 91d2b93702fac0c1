/*
 * Declares fxdesh as a public class in Librerias with no fields, methods or state.
 */
namespace Librerias
{
	public class fxdesh
	{
	}
}
