using System.Drawing;
using System.Windows.Forms;

namespace Librerias
{
	// Shown once a key is accepted: the program must be started again.
	public class REini : Form
	{
		public REini()
		{
			Label label = new Label();
			label.Dock = DockStyle.Fill;
			label.TextAlign = ContentAlignment.MiddleCenter;
			label.Text = "Registro concluido, reinicie el sistema.";
			base.Controls.Add(label);
			base.ClientSize = new Size(300, 80);
			base.StartPosition = FormStartPosition.CenterScreen;
			this.Text = "Atención";
		}
	}
}
