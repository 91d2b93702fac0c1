/*
 * Runs a product registration dialog. On load, a background worker pings an internet host while
 * filling a progress bar, then shows either the site code with a registration-key box or a network
 * error. Registering resets the bar and runs a second, slower worker with the same check, then
 * validates the typed key and allows a limited number of retries. The field conectado carries each
 * worker's outcome to its completion handler, and dushtam records a successful registration so
 * that closing the form does not exit the application. lefot is the outside entry point: it
 * inspects a configured data path and either sets a connection host or shows this dialog.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Net.NetworkInformation;
using System.Threading;
using System.Windows.Forms;

namespace Librerias
{
	public class SL: Form
	{
		private Mauon exudenf;

		private yonoku heny;

		private IContainer components;

		private Label label1;

		private TextBox txtCodActiva;

		private Button cmbRegistrar;

		private Button cmbDespues;

		private BackgroundWorker backgroundWorker1;

		private GroupBox grpCodigo;

		private Label lblRegistro;

		private GroupBox grpIP;

		private ProgressBar progressBar1;

		private Label lblMSN1;

		private Label label5;

		private Label lblErrorRed;

		private BackgroundWorker backgroundWorker2;

		private Label lblListo;

		private Button cmbAceptar;

		private Cpcd aluma;

		/// <summary>
		/// Stays 0 until a key is accepted, then becomes 1; SL_FormClosing reads it.
		/// </summary>
		private int dushtam;

		private fxdesh vesna;

		private string rotula;

		/// <summary>
		/// Remaining invalid-key attempts, starting at 10.
		/// </summary>
		private int rusteg;

		private GroupBox grpRegistro;

		private auytoteg lemdanus;

		private Label label7;

		private TextBox txtClvReg;

		private Lopa rifmogal;

		/// <summary>
		/// Outcome code shared between the worker threads and their completion handlers: 1 is the
		/// initial value, 0 means the ping succeeded, 4 means registration started and 5 means an
		/// exception was thrown.
		/// </summary>
		private int conectado;

		private Label lblHagotado;

		private PictureBox pictureBox2;

		private Label label2;

		protected override void Dispose(bool disposing)
		{
			if (disposing && this.components != null)
			{
				this.components.Dispose();
			}
			base.Dispose(disposing);
		}

		private void InitializeComponent()
		{
			ComponentResourceManager componentResourceManager = new ComponentResourceManager(typeof(SL));
			this.label1 = new Label();
			this.txtCodActiva = new TextBox();
			this.cmbRegistrar = new Button();
			this.cmbDespues = new Button();
			this.backgroundWorker1 = new BackgroundWorker();
			this.grpCodigo = new GroupBox();
			this.lblRegistro = new Label();
			this.grpIP = new GroupBox();
			this.lblListo = new Label();
			this.lblErrorRed = new Label();
			this.label5 = new Label();
			this.progressBar1 = new ProgressBar();
			this.lblMSN1 = new Label();
			this.backgroundWorker2 = new BackgroundWorker();
			this.cmbAceptar = new Button();
			this.grpRegistro = new GroupBox();
			this.label7 = new Label();
			this.txtClvReg = new TextBox();
			this.lblHagotado = new Label();
			this.label2 = new Label();
			this.pictureBox2 = new PictureBox();
			this.grpCodigo.SuspendLayout();
            this.grpIP.SuspendLayout();
            this.grpRegistro.SuspendLayout();
            ((ISupportInitialize)pictureBox2).BeginInit();
			base.SuspendLayout();
			this.label1.Location = new System.Drawing.Point(92, 19);
			this.label1.Name = "label1";
			this.label1.Size = new Size(193, 29);
			this.label1.TabIndex = 8;
			this.label1.Text = "Código de Sitio";
			this.label1.TextAlign = System.Drawing.ContentAlignment.BottomCenter;
			this.txtCodActiva.Location = new System.Drawing.Point(44, 45);
			this.txtCodActiva.Multiline = true;
			this.txtCodActiva.Name = "txtCodActiva";
			this.txtCodActiva.ReadOnly = true;
			this.txtCodActiva.Size = new Size(280, 22);
			this.txtCodActiva.TabIndex = 7;
			this.txtCodActiva.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
			this.cmbRegistrar.Location = new System.Drawing.Point(238, 267);
			this.cmbRegistrar.Name = "cmbRegistrar";
			this.cmbRegistrar.Size = new Size(120, 29);
			this.cmbRegistrar.TabIndex = 10;
			this.cmbRegistrar.Text = "Registrar";
			this.cmbRegistrar.UseVisualStyleBackColor = true;
			this.cmbRegistrar.Visible = false;
			this.cmbRegistrar.Click += this.cmbRegistrar_Click;
			this.cmbDespues.Location = new System.Drawing.Point(344, 267);
			this.cmbDespues.Name = "cmbDespues";
			this.cmbDespues.Size = new Size(120, 29);
			this.cmbDespues.TabIndex = 9;
			this.cmbDespues.Text = "Recordar más tarde";
			this.cmbDespues.UseVisualStyleBackColor = true;
			this.cmbDespues.Visible = true;
			this.cmbDespues.Click += this.cmbDespues_Click;
			this.backgroundWorker1.WorkerReportsProgress = true;
			this.backgroundWorker1.WorkerSupportsCancellation = true;
			this.backgroundWorker1.DoWork += this.backgroundWorker1_DoWork;
			this.backgroundWorker1.RunWorkerCompleted += this.backgroundWorker1_RunWorkerCompleted;
			this.backgroundWorker1.ProgressChanged += this.backgroundWorker1_ProgressChanged;
			this.grpCodigo.BackColor = System.Drawing.Color.Transparent;
			this.grpCodigo.Controls.Add(this.lblRegistro);
			this.grpCodigo.Controls.Add(this.label1);
			this.grpCodigo.Controls.Add(this.txtCodActiva);
			this.grpCodigo.Location = new System.Drawing.Point(22, 81);
			this.grpCodigo.Name = "grpCodigo";
			this.grpCodigo.Size = new Size(372, 180);
			this.grpCodigo.TabIndex = 11;
			this.grpCodigo.TabStop = false;
			this.grpCodigo.Visible = true;
			this.lblRegistro.BackColor = System.Drawing.Color.Transparent;
			this.lblRegistro.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, (byte)0);
			this.lblRegistro.ForeColor = System.Drawing.Color.FromArgb(64, 0, 0);
			this.lblRegistro.Location = new System.Drawing.Point(41, 71);
			this.lblRegistro.Name = "lblRegistro";
			this.lblRegistro.Size = new Size(290, 79);
			this.lblRegistro.TabIndex = 9;
			this.lblRegistro.Text = "Favor de enviar su código de sitio que aparece en el recuadro y su número de serie del producto a la dirección activaciones@soporte.example y comunicarse al 01800 000 0000";
			this.lblRegistro.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			this.lblRegistro.Visible = false;
			this.grpIP.BackColor = System.Drawing.Color.Transparent;
			this.grpIP.Controls.Add(this.lblListo);
			this.grpIP.Controls.Add(this.lblErrorRed);
			this.grpIP.Controls.Add(this.label5);
			this.grpIP.Controls.Add(this.progressBar1);
			this.grpIP.Controls.Add(this.lblMSN1);
			this.grpIP.Location = new System.Drawing.Point(22, 209);
			this.grpIP.Name = "grpIP";
			this.grpIP.Size = new Size(372, 54);
			this.grpIP.TabIndex = 12;
			this.grpIP.TabStop = false;
			this.lblListo.BackColor = System.Drawing.Color.Transparent;
			this.lblListo.Font = new System.Drawing.Font("Microsoft Sans Serif", 12f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, (byte)0);
			this.lblListo.ForeColor = System.Drawing.Color.LimeGreen;
			this.lblListo.Location = new System.Drawing.Point(41, 8);
			this.lblListo.Name = "lblListo";
			this.lblListo.Size = new Size(291, 29);
			this.lblListo.TabIndex = 11;
			this.lblListo.Text = "Su producto se ha registrado exitosamente";
			this.lblListo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			this.lblListo.Visible = false;
			this.lblErrorRed.BackColor = System.Drawing.Color.Transparent;
			this.lblErrorRed.Font = new System.Drawing.Font("Microsoft Sans Serif", 9f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)0);
			this.lblErrorRed.ForeColor = System.Drawing.Color.Red;
			this.lblErrorRed.Location = new System.Drawing.Point(41, 8);
			this.lblErrorRed.Name = "lblErrorRed";
			this.lblErrorRed.Size = new Size(291, 29);
			this.lblErrorRed.TabIndex = 10;
			this.lblErrorRed.Text = "Error, verifique tener acceso a internet e intentelo nuevamente.";
			this.lblErrorRed.TextAlign = System.Drawing.ContentAlignment.BottomCenter;
			this.lblErrorRed.Visible = false;
			this.label5.AutoSize = true;
			this.label5.BackColor = System.Drawing.Color.Transparent;
			this.label5.Font = new System.Drawing.Font("Microsoft Sans Serif", 9f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, (byte)0);
			this.label5.ForeColor = System.Drawing.Color.Maroon;
			this.label5.Location = new System.Drawing.Point(13, 10);
			this.label5.Name = "label5";
			this.label5.Size = new Size(347, 15);
			this.label5.TabIndex = 5;
			this.label5.Text = "¡ FAVOR DE ESPERAR UN MOMENTO !";
			this.label5.TextAlign = System.Drawing.ContentAlignment.BottomCenter;
			this.progressBar1.Location = new System.Drawing.Point(41, 8);
			this.progressBar1.Name = "progressBar1";
			this.progressBar1.Size = new Size(290, 29);
			this.progressBar1.TabIndex = 2;
			this.lblMSN1.BackColor = System.Drawing.Color.Transparent;
			this.lblMSN1.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)0);
			this.lblMSN1.ForeColor = System.Drawing.Color.Maroon;
			this.lblMSN1.Location = new System.Drawing.Point(79, 31);
			this.lblMSN1.Name = "lblMSN1";
			this.lblMSN1.Size = new Size(215, 21);
			this.lblMSN1.TabIndex = 6;
			this.lblMSN1.Text = "OBTENIENDO DATOS DESDE INTERNET";
			this.lblMSN1.TextAlign = System.Drawing.ContentAlignment.BottomCenter;
			this.backgroundWorker2.WorkerReportsProgress = true;
			this.backgroundWorker2.WorkerSupportsCancellation = true;
			this.backgroundWorker2.DoWork += this.backgroundWorker2_DoWork;
			this.backgroundWorker2.RunWorkerCompleted += this.backgroundWorker2_RunWorkerCompleted;
			this.backgroundWorker2.ProgressChanged += this.backgroundWorker2_ProgressChanged;
			this.cmbAceptar.Location = new System.Drawing.Point(253, 267);
			this.cmbAceptar.Name = "cmbAceptar";
			this.cmbAceptar.Size = new Size(120, 29);
			this.cmbAceptar.TabIndex = 13;
			this.cmbAceptar.Text = "Aceptar";
			this.cmbAceptar.UseVisualStyleBackColor = true;
			this.cmbAceptar.Visible = false;
			this.cmbAceptar.Click += this.cmbAceptar_Click;
			this.grpRegistro.BackColor = System.Drawing.Color.Transparent;
			this.grpRegistro.Controls.Add(this.label7);
			this.grpRegistro.Controls.Add(this.txtClvReg);
			this.grpRegistro.Location = new System.Drawing.Point(41, 139);
			this.grpRegistro.Name = "grpRegistro";
			this.grpRegistro.Size = new Size(334, 50);
			this.grpRegistro.TabIndex = 14;
			this.grpRegistro.TabStop = false;
			this.grpRegistro.Visible = false;
			this.label7.AutoSize = true;
			this.label7.Location = new System.Drawing.Point(6, 16);
			this.label7.Name = "label7";
			this.label7.Size = new Size(105, 13);
			this.label7.TabIndex = 1;
			this.label7.Text = "Clave de Registro";
			this.txtClvReg.Location = new System.Drawing.Point(121, 8);
			this.txtClvReg.Name = "txtClvReg";
			this.txtClvReg.Size = new Size(207, 20);
			this.txtClvReg.TabIndex = 0;
			this.txtClvReg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
			this.lblHagotado.BackColor = System.Drawing.Color.Transparent;
			this.lblHagotado.Font = new System.Drawing.Font("Microsoft Sans Serif", 9f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)0);
			this.lblHagotado.ForeColor = System.Drawing.Color.Red;
			this.lblHagotado.Location = new System.Drawing.Point(83, 164);
			this.lblHagotado.Name = "lblHagotado";
			this.lblHagotado.Size = new Size(239, 29);
			this.lblHagotado.TabIndex = 12;
			this.lblHagotado.Text = "Se han agotado el número de intentos permitidos.";
			this.lblHagotado.TextAlign = System.Drawing.ContentAlignment.BottomCenter;
			this.lblHagotado.Visible = false;
			this.label2.BackColor = System.Drawing.Color.Transparent;
			this.label2.Font = new System.Drawing.Font("Microsoft Sans Serif", 12f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, (byte)0);
			this.label2.ForeColor = System.Drawing.Color.Maroon;
			this.label2.Location = new System.Drawing.Point(49, 298);
			this.label2.Name = "label2";
			this.label2.Size = new Size(291, 22);
			this.label2.TabIndex = 29;
			this.label2.Text = "SISTEMA DE LICENCIAMIENTO";
			this.label2.TextAlign = System.Drawing.ContentAlignment.BottomCenter;
			this.pictureBox2.BackColor = System.Drawing.Color.Transparent;
			this.pictureBox2.Image = (Image)componentResourceManager.GetObject("pictureBox2.Image");
			this.pictureBox2.Location = new System.Drawing.Point(143, 12);
			this.pictureBox2.Name = "pictureBox2";
			this.pictureBox2.Size = new Size(104, 66);
			this.pictureBox2.SizeMode = PictureBoxSizeMode.Zoom;
			this.pictureBox2.TabIndex = 28;
			this.pictureBox2.TabStop = false;
			base.AutoScaleDimensions = new System.Drawing.SizeF(6f, 13f);
			base.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			base.ClientSize = new Size(416, 305);
			base.ControlBox = true;
			base.Controls.Add(this.pictureBox2);
			base.Controls.Add(this.label2);
			base.Controls.Add(this.lblHagotado);
			base.Controls.Add(this.grpRegistro);
			base.Controls.Add(this.grpIP);
			base.Controls.Add(this.cmbAceptar);
			base.Controls.Add(this.grpCodigo);
			base.Controls.Add(this.cmbDespues);
			base.Controls.Add(this.cmbRegistrar);
			base.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow;
			base.Name = "SL";
			base.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "SL";
			base.Load += this.SL_Load;
			base.FormClosing += this.SL_FormClosing;
			this.grpCodigo.ResumeLayout(false);
			this.grpCodigo.PerformLayout();
			this.grpIP.ResumeLayout(false);
			this.grpIP.PerformLayout();
			this.grpRegistro.ResumeLayout(false);
			this.grpRegistro.PerformLayout();
			((ISupportInitialize)pictureBox2).EndInit();
			base.ResumeLayout(false);
		}

		public SL()
		{
			this.exudenf = new Mauon();
			this.heny = new yonoku();
			this.aluma = new Cpcd();
			this.vesna = new fxdesh();
			this.rotula = "";
			this.rusteg = 10;
			this.lemdanus = new auytoteg();
			this.rifmogal = new Lopa();
			this.conectado = 1;
			this.InitializeComponent();
		}

		private void SL_Load(object sender, EventArgs e)
		{
			this.backgroundWorker1.RunWorkerAsync();
		}

		/// <summary>
		/// Returns false only when the user declines to register a local install; every other path
		/// returns true.
		/// </summary>
		public bool lefot(ref semdesh semdeshX)
		{
			string text = this.exudenf.infer((byte)1, "AdminPAQ");
			if (string.IsNullOrEmpty(text))
			{
				MessageBox.Show("No se encuentra instalado AdminPaq", "Atención");
				Application.Exit();
			}
			string text2 = this.exudenf.infer((byte)0, "AdminPAQ");
			if (string.IsNullOrEmpty(text2))
			{
				MessageBox.Show("No se encuentra la ruta de datos de AdminPaq", "Atención");
				Application.Exit();
			}
			else
			{
				// Takes the host part of a UNC path, for example "\\SRV01\datos" gives "SRV01",
				// because the next backslash after index 4 is at index 7. The result is used only
				// when the path starts with a backslash.
				string text3 = text2.Substring(2, text2.IndexOf("\\", 4) - 2);
				if (text2.StartsWith("\\"))
				{
					// A data path on another machine connects to that host; a path naming this
					// machine falls through to the check below.
					if (text3.ToUpper() != Environment.MachineName.ToString().ToUpper())
					{
						semdeshX.Conexion(text3);
					}
					else if (string.IsNullOrEmpty(this.heny.sutaku("")))
					{
						MessageBox.Show("El sistema de Evaluación solo esta disponible para instalaciones Monousuario" + Environment.NewLine + "La base de datos debe de localizarse de forma local", "Atención");
						this.ShowDialog();
					}
					else if (text2.StartsWith("\\"))
					{
						semdeshX.Conexion(text3);
					}
					else
					{
						semdeshX.Conexion("127.0.0.1");
					}
				}
				else if (string.IsNullOrEmpty(this.heny.sutaku("")))
				{
					if (MessageBox.Show("Sistema de Evaluación, ¿Desea registrar su producto? ", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) == DialogResult.Yes)
					{
						this.ShowDialog();
					}
					else
					{
						return false;
					}
				}
				else if (text2.StartsWith("\\"))
				{
					semdeshX.Conexion(text3);
				}
				else
				{
					semdeshX.Conexion("127.0.0.1");
				}
			}
			return true;
		}

		private void SL_FormClosing(object sender, FormClosingEventArgs e)
		{
			// Closing without a successful registration ends the application, unless the close was
			// itself caused by Application.Exit, which avoids calling Exit again.
			if (this.dushtam == 0 && e.CloseReason != CloseReason.ApplicationExitCall)
			{
				Application.Exit();
			}
		}

		private void cmbDespues_Click(object sender, EventArgs e)
		{
			base.Close();
		}

		private void backgroundWorker1_DoWork(object sender, DoWorkEventArgs e)
		{
			try
			{
				Ping ping = new Ping();
				// Only a successful reply within 3000 ms sets conectado to 0; a failed reply
				// leaves the previous code in place.
				PingReply pingReply = ping.Send("google.com", 3000);
				if (pingReply.Status == IPStatus.Success)
				{
					this.conectado = 0;
				}
				int num = 10;
				for (int i = 1; i <= num; i++)
				{
					Thread.Sleep(100);
					// Ten reports of 10 bring the bar from 0 to 100, its default maximum.
					this.backgroundWorker1.ReportProgress(10);
				}
			}
			catch (Exception)
			{
				this.conectado = 5;
			}
		}

		private void backgroundWorker1_ProgressChanged(object sender, ProgressChangedEventArgs e)
		{
			ProgressBar obj = this.progressBar1;
			// The checked addition and the bar's range mean a run starting above 0 could fail, so
			// cmbRegistrar resets Value to 0 before the second worker starts.
			obj.Value = checked(obj.Value + e.ProgressPercentage);
		}

		private void backgroundWorker1_RunWorkerCompleted(object sender, RunWorkerCompletedEventArgs e)
		{
			if (this.conectado == 0)
			{
				this.grpCodigo.Visible = true;
				this.grpRegistro.Visible = true;
				this.grpIP.Visible = false;
				this.cmbRegistrar.Visible = true;
				this.cmbDespues.Visible = true;
				this.lblRegistro.Visible = true;
				this.txtCodActiva.Text = this.lemdanus.remannce();
			}
			else
			{
				// Code 1 keeps the default internet-access message; any other failure code
				// replaces it with the server-connection message.
				if (this.conectado != 1)
				{
					this.lblErrorRed.Text = "No se concretó la conexión al servidor, intentelo nuevamente.";
				}
				this.lblErrorRed.Visible = true;
				this.cmbDespues.Text = "Cerrar";
				this.cmbDespues.Visible = true;
			}
		}

		private void cmbRegistrar_Click(object sender, EventArgs e)
		{
			this.progressBar1.Value = 0;
			// Marks registration as started, so a failed ping in the second worker leaves 4 and
			// shows the server-connection message.
			this.conectado = 4;
			this.lblErrorRed.Visible = false;
			this.lblErrorRed.Text = "Error, verifique tener acceso a internet e intentelo nuevamente.";
			this.lblMSN1.Text = "VALIDANDO CLAVE DE REGISTRO DESDE EL SERVIDOR";
			this.cmbDespues.Text = "Recordar más tarde";
			this.grpCodigo.Visible = false;
			this.grpRegistro.Enabled = false;
			this.grpIP.Visible = true;
			this.cmbRegistrar.Visible = false;
			this.cmbDespues.Visible = false;
			this.backgroundWorker2.RunWorkerAsync();
		}

		private void backgroundWorker2_DoWork(object sender, DoWorkEventArgs e)
		{
			try
			{
				Ping ping = new Ping();
				PingReply pingReply = ping.Send("google.com", 3000);
				if (pingReply.Status == IPStatus.Success)
				{
					this.conectado = 0;
				}
				int num = 10;
				for (int i = 1; i <= num; i++)
				{
					// Sleeps of 300 ms make this run take about three seconds, versus about one
					// second for the first worker.
					Thread.Sleep(300);
					this.backgroundWorker2.ReportProgress(10);
				}
			}
			catch (Exception)
			{
				this.conectado = 5;
			}
		}

		private void backgroundWorker2_ProgressChanged(object sender, ProgressChangedEventArgs e)
		{
			ProgressBar obj = this.progressBar1;
			obj.Value = checked(obj.Value + e.ProgressPercentage);
		}

		private void backgroundWorker2_RunWorkerCompleted(object sender, RunWorkerCompletedEventArgs e)
		{
			if (this.conectado == 0)
			{
				// The key is checked only after the ping succeeds.
				if (this.rifmogal.zetmufal(this.txtClvReg.Text))
				{
					this.dushtam = 1;
					this.grpRegistro.Visible = true;
					this.lblListo.Visible = true;
					this.cmbAceptar.Visible = true;
				}
				else
				{
					this.lblErrorRed.Text = "Clave de registro invalida, intentelo nuevamente.";
					// With rusteg starting at 10, rejections seen at values 10 down to 1 allow a
					// retry; the eleventh rejection, seen at 0, hides the key box and leaves only
					// Cerrar.
					if (this.rusteg < 1)
					{
						this.grpRegistro.Visible = false;
						this.lblErrorRed.Visible = false;
						this.lblHagotado.Visible = true;
						this.cmbDespues.Text = "Cerrar";
						this.cmbDespues.Visible = true;
					}
					else
					{
						this.lblErrorRed.Visible = true;
						this.grpRegistro.Enabled = true;
						this.txtClvReg.Focus();
						this.txtClvReg.SelectAll();
						this.cmbRegistrar.Visible = true;
						this.cmbDespues.Visible = false;
					}
					// Decremented after the check above, so the exhausted state is reached one
					// rejection after the count hits 0.
					this.rusteg = checked(this.rusteg - 1);
				}
			}
			else
			{
				if (this.conectado != 1)
				{
					this.lblErrorRed.Text = "No se concretó la conexión al servidor, intentelo nuevamente.";
				}
				this.grpRegistro.Visible = false;
				this.lblErrorRed.Visible = true;
				this.cmbDespues.Text = "Cerrar";
				this.cmbDespues.Visible = true;
			}
		}

		private void cmbAceptar_Click(object sender, EventArgs e)
		{
			REini rEini = new REini();
			rEini.ShowDialog();
			// dushtam is already 1 here, so this Close does not trigger Application.Exit.
			base.Close();
		}
	}
}
