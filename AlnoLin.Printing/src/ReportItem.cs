using System;
using System.Drawing;
using System.Windows.Forms;
using AlnoLin.WinControls;

namespace AlnoLin.Printing
{
	/// <summary>
	/// Item (Label) de un reporte
	/// </summary>
	public class ReportItem
	{
		#region Variables Locales

		private bool								m_LabelDisplayFormat = false;		//Muestra formato asignado
		private bool								m_LabelDisplayFont = true;			//Muestra tipo de letra asignado
		private Dimension							m_Location = new Dimension(0, 0);	//Localizacion
		private Dimension							m_Size = new Dimension(100, 15);	//Tamaño
		private string								m_Name = "";						//Nombre
		private ReportItemSource					m_Source = ReportItemSource.Field;	//Fuenta de los datos
		private string								m_TableName = "";					//Nombre tabla asociada
		private string								m_SourceValue = "";					//Dato asociado
		private int									m_DetailLine = 0;					//Numero de linea de detalle
		private Label								m_ViewLabel = null;					//Label para visualizar
		
		private ReportItemPrint						m_Print = ReportItemPrint.PrintAlways;	//Imprimir item
		private string								m_Format = "";						//Formato
		private int									m_Lenght = 0;						//Longitud maxima
		private TextAlign							m_TextAlign = TextAlign.Left;		//Alineacion del texto
		private string								m_FontName = "Arial";				//Nombre del tipo de letra
		private float								m_FontSize = 9.75f;					//Tamaño del tipo de letra
		private bool								m_FontRegular = true;				//Tipo de letra - Regular
		private bool								m_FontBold = false;					//Tipo de letra - Negrita
		private bool								m_FontItalic = false;				//Tipo de letra - Cursiva
		private bool								m_FontUnderline = false;			//Tipo de letra - Subrayada
		private bool								m_FontStrikeout = false;			//Tipo de letra - Tachada
		private Color								m_ForeColor = Color.Black;			//Color del texto
		private Color								m_BackColor = Color.White;			//Color de fondo

		private bool								m_Disposed = false;					//Si la clase ya ha sido "disposed"

		#endregion //Variables Locales

		#region Constructor/Destructor

		/// <summary>
		/// Constructor
		/// </summary>
		/// <param name="pm_PixelsToImgLocatVer">Localizacion vertical, en pixeles de la imagen</param>
		/// <param name="pm_PixelsToImgLocatHor">Localizacion horizontal, en pixeles de la imagen</param>
		/// <param name="pm_enuItemSource">Fuente del dato</param>
		public ReportItem(int pm_PixelsToImgLocatVer, int pm_PixelsToImgLocatHor, ReportItemSource pm_enuItemSource)
		{
			Location.VerticalPixelsToImage = pm_PixelsToImgLocatVer;
			Location.HorizontalPixelsToImage = pm_PixelsToImgLocatHor;
			Source = pm_enuItemSource;
			// The label has to exist before anything calls ApplyPropertiesToViewLabel or the Name
			// setter, because both use m_ViewLabel. Only Source, whose setter leaves the label
			// alone, is assigned before it.
			CreateViewLabel();
			ApplyPropertiesToViewLabel();

			//Eventos
			Location.DimensionChanged += new EventHandler(this.LocationOrSize_Changed);
			// The handlers are attached after the first apply. The location assignments above
			// therefore do not refresh the label while it is still being built.
			Size.DimensionChanged += new EventHandler(this.LocationOrSize_Changed);
		}// ReportItem(...)

		/// <summary>
		/// Constructor
		/// </summary>
		/// <param name="pm_PixelsToImgLocatVer">Localizacion vertical, en pixeles de la imagen</param>
		/// <param name="pm_PixelsToImgLocatHor">Localizacion horizontal, en pixeles de la imagen</param>
		/// <param name="pm_enuItemSource">Fuente del dato</param>
		/// <param name="pm_ImageForResol">Imagen para extraer resolucion</param>
		public ReportItem(int pm_PixelsToImgLocatVer, int pm_PixelsToImgLocatHor, ReportItemSource pm_enuItemSource, Image pm_ImageForResol)
		{
			//Primero las fojas para que los pixeles de la posicion ya resuelvan los cm.
			Location.ImageFromResolution = pm_ImageForResol;
			// Both dimensions get the image first, so the pixel values assigned next are converted
			// with that image's resolution. Swapping this block with the location assignments
			// below would resolve the pixels without the resolution.
			Size.ImageFromResolution = pm_ImageForResol;

			//Luego la Locacion para que los pixeles de la posicion ya resuelvan los cm.
			Location.VerticalPixelsToImage = pm_PixelsToImgLocatVer;
			Location.HorizontalPixelsToImage = pm_PixelsToImgLocatHor;

			Source = pm_enuItemSource;
			CreateViewLabel();
			ApplyPropertiesToViewLabel();

			//Eventos
			Location.DimensionChanged += new EventHandler(this.LocationOrSize_Changed);
			// These are attached last, for the same reason as in the other constructor.
			Size.DimensionChanged += new EventHandler(this.LocationOrSize_Changed);
		}// ReportItem(...)

		#endregion //Constructor/Destructor

		#region Metodos privados

		/// <summary>
		/// Crea el label para visualizar
		/// </summary>
		private void CreateViewLabel()
		{
			m_ViewLabel = new Label();
			m_ViewLabel.AutoSize = false;
			m_ViewLabel.BorderStyle = BorderStyle.FixedSingle;
		}// CreateViewLabel()

		/// <summary>
		/// Se encarga de setear el texto con formato y ajustado al label
		/// </summary>
		private void SetTextToViewLabel()
		{
			string strValueToView = SourceValue;
			// With LabelDisplayFormat off, the raw SourceValue is shown, and both Format and
			// Lenght are ignored.
			if (m_LabelDisplayFormat)
			{
				// When the format is shown, a non-empty Format replaces the value completely. The
				// value is not formatted with it.
				if (m_Format.Length > 0) strValueToView = Format;	//Usar el formato en lugar del valor
				// A Lenght of 0 or less leaves the text at its own length. A positive value pads
				// with spaces and cuts the text to exactly that many characters.
				if (m_Lenght > 0)
					if (m_TextAlign == TextAlign.Right)
					{
						//Colocar los espacios delante y cortar por la izquierda
						strValueToView = new string(' ', m_Lenght) + strValueToView;
						// Padding first means Substring always has at least Lenght characters. For
						// example, Lenght 5 with "42" gives "     42", and the last 5 characters
						// are "   42". With "1234567" the last 5 are "34567", so the left side is
						// cut.
						strValueToView = strValueToView.Substring(
							strValueToView.Length - m_Lenght, m_Lenght);
					}
					else
					{
						//Colocar los espacios detras y cortar por la derecha
						strValueToView += new string(' ', m_Lenght);
						// For example, Lenght 3 with "abcdefg" gives "abc", and "ab" gives "ab ".
						strValueToView = strValueToView.Substring(0, m_Lenght);
					}
			}//if (m_LabelDisplayFormat)
			m_ViewLabel.Text = strValueToView;

			// Any value other than Middle or Right shows as top-left.
			switch (m_TextAlign)
			{
				case TextAlign.Middle:
					m_ViewLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter;
					break;
				case TextAlign.Right:
					m_ViewLabel.TextAlign = System.Drawing.ContentAlignment.TopRight;
					break;
				default:
					m_ViewLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft;
					break;
			}//switch (m_TextAlign)
		}// SetTextToViewLabel()

		/// <summary>
		/// Se encarga de setear la fuente y los colores al label
		/// </summary>
		private void SetFontAndColorToViewLabel()
		{
			FontStyle fsFont = new FontStyle();
			// Regular is the empty style, so the flags below only add to it. The FontRegular
			// property is never read here, and the style comes only from the four flags.
			fsFont = FontStyle.Regular;
			if (FontBold) fsFont |= FontStyle.Bold;
			if (FontItalic) fsFont |= FontStyle.Italic;
			if (FontUnderline) fsFont |= FontStyle.Underline;
			if (FontStrikeout) fsFont |= FontStyle.Strikeout;
			// A new Font is built on every apply, so every property setter that calls
			// ApplyPropertiesToViewLabel creates one.
			Font fntTemp = new Font(FontName, FontSize, fsFont);
			m_ViewLabel.Font = fntTemp;
			m_ViewLabel.ForeColor = ForeColor;
			m_ViewLabel.BackColor = BackColor;
		}// SetFontAndColorToViewLabel()

		#endregion //Metodos privados

		#region Metodos Publicos

		/// <summary>
		/// Se encarga de aplicarle las propiedades al ViewLabel
		/// </summary>
		public void ApplyPropertiesToViewLabel()
		{
			m_ViewLabel.Name = Name;
			// The label is placed and sized in image pixels, not in the Actual units that the IsOk
			// checks use.
			m_ViewLabel.Top = Location.VerticalPixelsToImage;
			m_ViewLabel.Left = Location.HorizontalPixelsToImage;
			m_ViewLabel.Height = Size.VerticalPixelsToImage;
			m_ViewLabel.Width = Size.HorizontalPixelsToImage;
			SetTextToViewLabel();
			SetFontAndColorToViewLabel();
		}//ApplyPropertiesToViewLabel()

		/// <summary>
		/// Determina si la posicion horizontal actual esta entre los limites de la pagina
		/// </summary>
		/// <param name="pm_LocatationHorizActual">posición horizontal a considerar</param>
		/// <param name="pm_PageHorizontal">valor horizontal de la pagina a considerar</param>
		public bool IsOkItemLocationHorizontal(int pm_LocatationHorizActual, int pm_PageHorizontal)
		{
			// A negative position is rejected even if the item would fit.
			if (pm_LocatationHorizActual < 0) return false;
			int iHorizontalSize = pm_LocatationHorizActual + Size.HorizontalActual;
			// Touching the edge counts as inside. For example, position 50 with a size of 100 on a
			// page of 150 passes, but position 51 fails.
			if (iHorizontalSize > pm_PageHorizontal) return false;

			return true;
		}//IsOkItemLocationHorizontal(...)

		/// <summary>
		/// Determina si la posicion vertical actual esta entre los limites de la pagina
		/// </summary>
		/// <param name="pm_LocatationVertActual">posición vertical a considerar</param>
		/// <param name="pm_PageVertical">valor vertical de la pagina a considerar</param>
		public bool IsOkItemLocationVertical(int pm_LocatationVertActual, int pm_PageVertical)
		{
			if (pm_LocatationVertActual < 0) return false;
			int iVerticalSize = pm_LocatationVertActual + Size.VerticalActual;
			if (iVerticalSize > pm_PageVertical) return false;

			return true;
		}//IsOkItemLocationVertical(...)

		/// <summary>
		/// Determina si el tamaño horizontal actual esta dentro de limites 
		/// </summary>
		/// <param name="pm_SizeHorizActual">tamaño horizontal a considerar</param>
		/// <param name="pm_PageHorizontal">valor horizontal de la pagina a considerar</param>
		public bool IsOkItemSizeHorizontal(int pm_SizeHorizActual, int pm_PageHorizontal)
		{
			// Widths under 10 are rejected. The check uses the item's current Location, so the
			// location should be validated before the size.
			if (pm_SizeHorizActual < 10) return false;
			int iHorizontalLocation = Location.HorizontalActual + pm_SizeHorizActual;
			if (iHorizontalLocation > pm_PageHorizontal) return false;

			return true;
		}//IsOkItemSizeHorizontal(...)

		/// <summary>
		/// Determina si el tamaño vertical actual esta dentro de limites 
		/// </summary>
		/// <param name="pm_SizeVertActual">tamaño vertical a considerar</param>
		/// <param name="pm_PageVertical">valor vertical de la pagina a considerar</param>
		public bool IsOkItemSizeVertical(int pm_SizeVertActual, int pm_PageVertical)
		{
			// Heights under 5 are rejected, which is half the horizontal minimum.
			if (pm_SizeVertActual < 5)  return false;
			int iVerticalLocation = Location.VerticalActual + pm_SizeVertActual;
			if (iVerticalLocation > pm_PageVertical) return false;

			return true;
		}//IsOkItemSizeVertical(...)
		#endregion //Metodos Publicos

		#region Propiedades

		/// <summary>
		/// Muestra el formato (valor tiene sentido)
		/// </summary>
		public bool LabelDisplayFormat
		{
			get { return m_LabelDisplayFormat; }
			set { m_LabelDisplayFormat = value; }
		}//LabelDisplayFormat

		/// <summary>
		/// Muestra Tipo de letra, color, Tamaño de letra
		/// </summary>
		public bool LabelDisplayFont
		{
			get { return m_LabelDisplayFont; }
			set { m_LabelDisplayFont = value; }
		}//LabelDisplayFont

		/// <summary>
		/// Localizacion en formato Milimetro y Pulgada
		/// </summary>
		public Dimension Location
		{
			// No setter is provided. The constructors subscribe to this instance's
			// DimensionChanged, and replacing the instance would lose that subscription.
			get { return m_Location; }
		}//Location

		/// <summary>
		/// Tamaño en formato Milimetro y Pulgada
		/// </summary>
		public Dimension Size
		{
			get { return m_Size; }
		}//Size

		/// <summary>
		/// Nombre del ReportItem
		/// </summary>
		public string Name
		{
			get { return m_Name; }
			set	
			{
				m_Name = value;
				// Only the label's name is updated here, without a full reapply, because the name
				// affects nothing else on the label.
				m_ViewLabel.Name = m_Name;
			}
		}//Name

		/// <summary>
		/// Tipo de donde se extrae el dato
		/// </summary>
		public ReportItemSource Source
		{
			get { return m_Source; }
			// This setter does not refresh the label. The constructors depend on that, since they
			// assign Source before the label exists.
			set { m_Source = value; }
		}//Source

		/// <summary>
		/// Nombre de la tabla en caso de Source = Odbc
		/// </summary>
		public string TableName
		{
			get { return m_TableName; }
			set { m_TableName = value; }
		}//TableName

		/// <summary>
		/// Valores asociados (nombre de columna o valor fijo)
		/// </summary>
		public string SourceValue
		{
			get { return m_SourceValue; }
			set
			{
				m_SourceValue = value;
				// Every change to a display setting re-applies all properties, so the preview
				// stays in step with the item.
				ApplyPropertiesToViewLabel();
			}
		}//SourceValue

		/// <summary>
		/// Nro. de linea de detalle (Imagen para detalle)
		/// </summary>
		public int DetailLine
		{
			get { return m_DetailLine; }
			// This setter does not refresh the label, because the detail line is not shown in it.
			set { m_DetailLine = value; }
		}//DetailLine

		/// <summary>
		/// Label para visualización
		/// </summary>
		public Label ViewLabel
		{
			get { return m_ViewLabel; }
		}//ViewLabel


		/// <summary>
		/// Muestra Cuando imprimir - Interesa para imprimir lineas repetidas pero mostrando informacion diferente
		/// </summary>
		public ReportItemPrint Print
		{
			get { return m_Print; }
			set
			{
				m_Print = value;
				ApplyPropertiesToViewLabel();
			}
		}//Print

		/// <summary>
		/// Formato especial para mostrar el resultado
		/// </summary>
		public string Format
		{
			get { return m_Format; }
			set
			{
				m_Format = value;
				ApplyPropertiesToViewLabel();
			}
		}//Format

		/// <summary>
		/// Longitud fija del texto a mostrar (rellena o corta)
		/// </summary>
		public int Lenght
		{
			get { return m_Lenght; }
			set
			{
				m_Lenght = value;
				ApplyPropertiesToViewLabel();
			}
		}//Lenght

		/// <summary>
		/// Alineacion del texto
		/// </summary>
		public TextAlign TextAlign
		{
			get { return m_TextAlign; }
			set
			{
				m_TextAlign = value;
				ApplyPropertiesToViewLabel();
			}
		}

		/// <summary>
		/// Nombre del tipo de letra
		/// </summary>
		public string FontName
		{
			get { return m_FontName; }
			set
			{
				m_FontName = value;
				ApplyPropertiesToViewLabel();
			}
		}//FontName

		/// <summary>
		/// Tamaño del tipo de letra
		/// </summary>
		public float FontSize
		{
			get { return m_FontSize; }
			set
			{
				m_FontSize = value;
				ApplyPropertiesToViewLabel();
			}
		}//FontSize

		/// <summary>
		/// Regular
		/// </summary>
		public bool FontRegular
		{
			get { return m_FontRegular; }
			set
			{
				m_FontRegular = value;
				// Regular and Bold exclude each other. Setting Regular to true clears Bold, but
				// setting it to false does not turn Bold on.
				if (m_FontRegular) m_FontBold = false;
				ApplyPropertiesToViewLabel();
			}
		}//FontRegular

		/// <summary>
		/// Negrita
		/// </summary>
		public bool FontBold
		{
			get { return m_FontBold; }
			set
			{
				m_FontBold = value;
				// Turning Bold on clears Regular, and turning Bold off leaves Regular false.
				if (m_FontBold) m_FontRegular = false;
				ApplyPropertiesToViewLabel();
			}
		}//FontBold

		/// <summary>
		/// Cursiva
		/// </summary>
		public bool FontItalic
		{
			get { return m_FontItalic; }
			set
			{
				m_FontItalic = value;
				ApplyPropertiesToViewLabel();
			}
		}//FontItalic

		/// <summary>
		/// Subrayada
		/// </summary>
		public bool FontUnderline
		{
			get { return m_FontUnderline; }
			set
			{
				m_FontUnderline = value;
				ApplyPropertiesToViewLabel();
			}
		}//FontUnderline

		/// <summary>
		/// Tachada
		/// </summary>
		public bool FontStrikeout
		{
			get { return m_FontStrikeout; }
			set
			{
				m_FontStrikeout = value;
				ApplyPropertiesToViewLabel();
			}
		}//FontStrikeout

		/// <summary>
		/// Color del texto
		/// </summary>
		public Color ForeColor
		{
			get { return m_ForeColor; }
			set
			{
				m_ForeColor = value;
				ApplyPropertiesToViewLabel();
			}
		}//ForeColor

		/// <summary>
		/// Color de fondo del texto
		/// </summary>
		public Color BackColor
		{
			get { return m_BackColor; }
			set
			{
				m_BackColor = value;
				ApplyPropertiesToViewLabel();
			}
		}//BackColor

		#endregion //Propiedades

		#region Eventos

		/// <summary>
		/// Evento cuando se cambia la locacion o el tamaño
		/// </summary>
		private void LocationOrSize_Changed(object sender, EventArgs e)
		{
			ApplyPropertiesToViewLabel();

		}//LocationOrSize_Changed(...)

		#endregion // Eventos

		#region IDisposable

		/// <summary>
		/// Libera los recursos
		/// </summary>
		public void Dispose()
		{
			Dispose(true);
			// The finalizer is skipped because everything this class holds has already been
			// released above.
			GC.SuppressFinalize(this);			
		}//Dispose()

		/// <summary>
		/// Libera los recursos
		/// </summary>
		/// <param name="bDisposAll">Indica si es una llamada al método Dispose</param>
		protected virtual void Dispose(bool bDisposAll)
		{
			// A second call does nothing. The flag is only set when bDisposAll is true, so a call
			// with false can be followed by a full dispose.
			if (m_Disposed) return;

			if (bDisposAll)
			{
				//Se liberan los recursos aquí
				m_Location.Dispose();
				m_Location = null;
				m_Size.Dispose();
				m_Size = null;
				// The label is checked for null while Location and Size are not, because only the
				// label can already be null here.
				if (m_ViewLabel != null)
				{
					m_ViewLabel.Dispose();
					m_ViewLabel = null;
				}

				m_Disposed = true;
			}
		}//Dispose(...)

		#endregion //IDisposable

	}//Class 
}//NameSpace
