/*
 * Draws a seven-segment meter readout into the control's client area. OnPaint draws the frame,
 * caption and unit label, then shrinks what is left into a digit card. DrawBackgroundSegs and
 * DrawValue split that card into (int)Resolution + 1 equal cells, and both pass one character at a
 * time to Draw7Segment, which fills the matching segment polygons. The Value setter turns a scalar
 * or a one-dimensional array into the decimal m_value that DrawValue formats. The other properties
 * store a setting and repaint. Resolution sets both the number of cells and the overload limit.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Reflection;
using System.Windows.Forms;
using TalroRix;

namespace TalroRix.VI
{
	/// <summary>
	/// Summary description for DVM.
	/// </summary>
	[DefaultEvent( "PreRunBlock" )]
	[ToolboxBitmap( typeof( DVM ) )]
	[Editor( typeof( DVMEditor ), typeof( System.ComponentModel.ComponentEditor ) )]
	[Obfuscation( Exclude = true, ApplyToMembers = true )]
	public class DVM : BaseDisplayControl
	{
		/// <summary>
		/// Members start at 1 so that 0 can end a list: Draw7Segment fills a 7-slot array and stops
		/// drawing at the first slot left at 0.
		/// </summary>
		private enum SEG_SEVEN
		{
			SEG_A = 1,
			SEG_B = 2,
			SEG_C = 3,
			SEG_D = 4,
			SEG_E = 5,
			SEG_F = 6,
			SEG_G = 7,
			SEG_POINT = 8
		};

		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components;

		private TextDisplay m_unit;
		private Color m_displayColor;
		/// <summary>
		/// The integer value of this enum is the number of digits DrawValue draws after the
		/// reserved first cell, the exponent of the overload limit and, plus one, the number of
		/// cells the card is split into.
		/// </summary>
		private Resolution m_resolution;
		private Color m_foreColor;
		/// <summary>
		/// When true, every cell is first drawn as a dim "8." so that unlit segments show behind
		/// the reading.
		/// </summary>
		private bool m_backgroundSegment;

		/// <summary>
		/// Constructor
		/// </summary>
		public DVM()
		{
			// This call is required by the Windows.Forms Designer.
			InitializeComponent();

			// The license check runs before any default is set up.
			CheckLicense();

			m_strHelpUrl = "Controls\\GUI\\DVM_control.htm";

			// The unit label is a separate TextDisplay that OnPaint lays out and draws. Its
			// rectangle is recomputed on every paint.
			m_unit						= new TextDisplay();
			m_unit.Visible				= true;
			m_unit.Text					= "V DC";
			m_unit.Color				= Color.Lime;
			m_unit.Style				= TextDisplayStyle.Flat;

			// m_caption is inherited. Only its look is set here; its placement and visibility come
			// from the base class.
			m_caption.Font				= new Font( "Arial", 7 );
			m_caption.Style				= TextDisplayStyle.Flat;
			m_caption.Color				= Color.Lime;

			m_controlSurface			= ControlSurface.Highlighted;
			m_border					= Border.Raised;
			m_displayColor				= Color.Black;
			m_resolution				= Resolution.ThreeAndHalf;
			m_value						= 0;
			m_foreColor					= Color.Lime;
			m_backgroundSegment			= true;
		}

		//=========================================================================================================

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if( components != null )
					components.Dispose();
			}
			base.Dispose( disposing );
		}

		//=========================================================================================================

		/// <summary>
		/// OnCreateControl
		/// </summary>
		protected override void OnCreateControl()
		{
			base.OnCreateControl ();

			// The unit label gets its link to this control only once the control is created, not
			// in the constructor.
			m_unit.ControlRef	= this;
		}

		//=========================================================================================================

		#region Component Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components						= new System.ComponentModel.Container();
		}
		#endregion

		//=========================================================================================================

		/// <summary>
		/// Default Control Size
		/// </summary>
		protected override Size	DefaultSize
		{
			get
			{
				// The default size of 135 by 70 pixels is used when the designer drops a new
				// instance.
				return new Size( 135, 70 );
			}
		}

		//=========================================================================================================

		/// <summary>
		/// OnPaint Event
		/// </summary>
		[Obfuscation( Exclude = false )]
		protected override void OnPaint( System.Windows.Forms.PaintEventArgs e )
		{
			Rectangle	rc		= this.ClientRectangle;
			// rcRest becomes the display screen inside the 3-pixel border band. rc stays the full
			// client area.
			Rectangle	rcRest	= this.ClientRectangle;

			PaintBuffer pb		= new PaintBuffer( e, rc );
			var g				= pb.Graphics;
			try
			{
				// The whole client area is cleared first, so the border corners outside rcRest
				// show BackColor.
				g.FillRectangle( new SolidBrush( this.BackColor ), rc );

				rcRest.Inflate( -3, -3 );

				// paint entire screen
				if( m_controlSurface == ControlSurface.Highlighted )
				{
					// With the highlighted surface, the screen is a diagonal gradient from a
					// lightened, partly transparent DisplayColor to a darkened, more opaque one.
					// The gradient brush is disposed right after use.
					LinearGradientBrush lgbrush = new LinearGradientBrush ( rcRest, Color.FromArgb( 120,
						GDIHelper.LightenBy( m_displayColor, 10 ) ), Color.FromArgb( 220,
						GDIHelper.DarkenBy( m_displayColor, 80 ) ), LinearGradientMode.ForwardDiagonal );
					g.FillRectangle( lgbrush, rcRest );
					lgbrush.Dispose ();
				}
				else
				{
					g.FillRectangle( new SolidBrush( m_displayColor ), rcRest );
				}

				// draw border
				Rectangle	rcBorder	 = rc;
				// Width and height are reduced by one so the right and bottom border lines fall
				// inside the client area.
				rcBorder.Width			-= 1;
				rcBorder.Height			-= 1;
				GDIHelper.DrawBorder( g, Color.LightGray, rcBorder, m_border, 2 );

				g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality;

				// calculate rect for card
				Rectangle	rcCard		= rcRest;
				// The card starts 4 pixels right of the screen edge. The first digit cell
				// therefore does not touch the border.
				rcCard.X			   += 4;
				// position caption
				if( m_caption.Visible )
				{
					m_caption.Rectangle	= CalculateCaptionRectangle( rcRest );
					m_caption.Draw( g, m_caption.Rectangle );

					// The caption's height is taken from the card. When the caption is on top the
					// card also moves down by that height. Otherwise the card keeps its top and
					// gives up 2 more pixels.
					rcCard.Height -= m_caption.Rectangle.Height;
					if( m_caption.Placement == CaptionPlacement.Top )
					{
						rcCard.Offset( 0, m_caption.Rectangle.Height );
					}
					else
					{
						rcCard.Y		+= 2;
						rcCard.Height	-= 2;
					}
				}

				// draw text
				string	strUnit	= Unit.Text;
				if( m_unit.Visible )
				{
					// The unit rectangle depends on the caption rectangle computed above, so the
					// caption must be laid out first.
					m_unit.Rectangle				= CalculateUnitRectangle( g, rcRest, m_caption.Rectangle, strUnit );

					// adjust rectangle for text
					m_unit.Rectangle.Offset( 0, -2 );
					// The unit label always sits under the digits, so its height is taken from the
					// bottom of the card.
					rcCard.Height -= m_unit.Rectangle.Height;
				}
				else
				{
					// Even without a unit label, a top caption costs the card 4 pixels of height.
					if( m_caption.Visible == true && m_caption.Placement == CaptionPlacement.Top )
					{
						rcCard.Height -= 4;
					}
				}

				if( m_caption.Visible == true )
				{
					rcCard.Inflate( -2, -2 ); // these settings are a fudge factor to make this screen look good
				}
				else
				{
					rcCard.Inflate( -2, -6 ); // these settings are a fudge factor to make this screen look good
				}

				// draw unit
				if( m_unit.Visible && m_unit.Rectangle != Rectangle.Empty )
				{
					m_unit.Draw( g, m_unit.Rectangle, strUnit );
				}

				// draw segments
				if( m_backgroundSegment == true )
				{
					// Background segments are drawn before the value, so the lit segments are
					// painted over them.
					DrawBackgroundSegs( pb.Graphics, rcCard );
				}

				// draw value
				DrawValue( pb.Graphics, rcCard );
			}
			catch( Exception z )
			{
				// If any layout or drawing step throws, the screen is replaced by a plain
				// BackColor fill with a thin black outline instead of a partial reading.
				string	msg	= z.Message;
				Rectangle	rcBackground	= this.ClientRectangle;
				g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.None;
				g.FillRectangle( new SolidBrush( this.BackColor ), rcBackground );
				g.DrawRectangle( new Pen( Color.Black, 1 ), rcBackground );
			}

			// Flush is reached both after a normal paint and after the catch block.
			pb.Flush();
		}

		//=========================================================================================================

		/// <summary>
		/// Draw Value
		/// </summary>
		[Obfuscation( Exclude = false )]
		protected void DrawValue( Graphics g, Rectangle rc )
		{
			string	strValue;
			// The card is split into resolution + 1 cells. The first cell holds only a leading "1"
			// or a minus sign. For example, a card 120 wide at resolution 4 gives cells 24 wide.
			int		iCharSpacing	= rc.Width/((int)m_resolution+1);

			SolidBrush	br			= new SolidBrush( m_foreColor );
			Rectangle	rcSeg		= rc;
			if( iCharSpacing > 8 )
			{
				// Each digit is drawn 8 pixels narrower than its cell (24 wide gives 16). The
				// decimal point is drawn in the gap this leaves.
				rcSeg.Width		= iCharSpacing-8;
			}
            // The overload limit is 10 to the power of the resolution. At resolution 4 the limit
            // is 10000: 10000 is still shown, and 10000.1 gives OL. The trailing spaces give the
            // draw loop enough non-point characters, and Draw7Segment draws nothing for a space.
            if (Math.Abs(m_value) > (decimal)Math.Pow(10, (int)m_resolution))
            {
                //overload "OL ".  dmm uses 7 chars
                strValue = "OL           ";
            }
            else
            {
                // Six fixed decimals leave enough digits after the point for every resolution the
                // loop asks for.
                strValue = string.Format("{0:f6}", m_value);
            }


			// Both flags are read before any leading zero is removed. In "-1.5", a "1" right after
			// the minus counts as the leading 1.
			bool		bMinus		= strValue.Substring( 0, 1 ).Equals( "-" );
			bool		bLeading1	= strValue.Substring( 0, 1 ).Equals( "1" ) || (strValue.Substring( 1, 1 ).Equals( "1" )&& bMinus);

            // A leading zero is dropped, so the point follows the sign or starts the string. For
            // example, "0.500000" becomes ".500000" and "-0.500000" becomes "-.500000".
            if (bMinus)
            {
                if (strValue.Substring(1, 1).Equals("0"))
                {
                    strValue = strValue.Remove(1, 1);
                }
            }
            else
            {
                if (strValue.Substring(0, 1).Equals("0"))
                {
                    strValue = strValue.Remove(0, 1);
                } 
            }

			// draw value
			string	strChar;
			int		iLoop2	= 0;
			// iLoop counts digit cells filled and is compared with the resolution. iLoop2 indexes
			// strValue and advances on every character, including the point. Trace for 12.5 at
			// resolution 4 with "12.500000": "1" fills the first cell without counting, then "2",
			// ".", "5", "0" and "0" bring iLoop to 4, and the loop stops.
			for( int iLoop=0; iLoop<(int)m_resolution; iLoop2++ )
			{
				strChar = strValue.Substring( iLoop2, 1 );
				// The first cell holds a minus sign or a leading 1. This branch moves on without
				// incrementing iLoop, so that cell never counts toward the resolution.
				if( iLoop2==0 && ( bMinus || bLeading1) )
				{
					Draw7Segment( strChar, rcSeg, g, br );
					// For a negative value with a leading 1, the "-" and the "1" are both drawn in
					// the first cell. For "-1.500000" the second character is also consumed, so
					// the next pass starts at the point.
					if( bMinus && bLeading1)
					{
						strChar =  strValue.Substring( 1, 1 );
						Draw7Segment( strChar, rcSeg, g, br );
						iLoop2++;
					}
					rcSeg.Offset( iCharSpacing, 0 );

					continue;
				}

                // Without a sign or a leading 1, the first cell is left blank. For example,
                // "2.500000" puts "2" in the second cell.
                if (iLoop2 == 0)
                {
                    rcSeg.Offset(iCharSpacing, 0);
                }
                // A point does not move to the next cell. Draw7Segment places it 6 pixels left of
                // the current cell, in the gap after the previous digit, and iLoop is not
                // incremented.
                if (strChar.Equals("."))
				{
					Draw7Segment( strChar, rcSeg, g, br );
				}
				else
				{
					Draw7Segment( strChar, rcSeg, g, br );
					rcSeg.Offset( iCharSpacing, 0 );

					++iLoop;
				}
			}//end for

			br.Dispose();
		}

		//=========================================================================================================

		/// <summary>
		/// Draw Background Segments
		/// </summary>
		[Obfuscation( Exclude = false )]
		protected void DrawBackgroundSegs( Graphics g, Rectangle rc )
		{
			// At resolution n the loop reads 2n + 1 characters of this pattern. At 4 that is
			// "8.8.8.8.8": five digits and four points, matching the resolution + 1 cells that
			// DrawValue uses.
			string	strValue		= "8.8.8.8.8.8.8.8";
			int		iCharSpacing	= rc.Width/((int)m_resolution+1);

			Rectangle	rcSeg		= rc;
			if( iCharSpacing > 8 )
			{
				rcSeg.Width		= iCharSpacing-8;
			}

			SolidBrush	br;
			if( m_controlSurface == ControlSurface.Highlighted )
			{
				// The background segments are the value color made translucent: alpha 60 on the
				// highlighted surface and 100 on the flat one.
				br			= new SolidBrush( Color.FromArgb( 60, m_foreColor ) );
			}
			else
			{
				br			= new SolidBrush( Color.FromArgb( 100, m_foreColor ) );
			}

			// draw value
			string	strChar;
			for( int iLoop=0; iLoop< (int)m_resolution*2+1; iLoop++ )
			{
				strChar = strValue.Substring( iLoop, 1 );
				Draw7Segment( strChar, rcSeg, g, br );

				// As in DrawValue, only digits move to the next cell. Each point lands in the gap
				// before the following cell.
				if( !strChar.Equals( "." ) )
				{
					rcSeg.Offset( iCharSpacing, 0 );
				}
			}//end for

			br.Dispose();
		}

		//=========================================================================================================

		/// <summary>
		/// Draw 7 Segment
		/// </summary>
		[Obfuscation( Exclude = false )]
		protected void Draw7Segment( string chSeg, Rectangle rc, Graphics g, SolidBrush br )
		{
			// The slots stay 0 unless a case fills them, so the list ends at the first 0. A space,
			// or any character with no case, draws nothing.
			SEG_SEVEN	[]rgSegs	= new SEG_SEVEN[7];
			switch( chSeg )
			{
				// 10 numerals
				case " ":
					rgSegs[0]		= (SEG_SEVEN)0;
					break;

				case "0":
					rgSegs[0]		= SEG_SEVEN.SEG_A;
					rgSegs[1]		= SEG_SEVEN.SEG_B;
					rgSegs[2]		= SEG_SEVEN.SEG_C;
					rgSegs[3]		= SEG_SEVEN.SEG_D;
					rgSegs[4]		= SEG_SEVEN.SEG_E;
					rgSegs[5]		= SEG_SEVEN.SEG_F;
					rgSegs[6]		= (SEG_SEVEN)0;
					break;

				case "1":
					rgSegs[0]		= SEG_SEVEN.SEG_B;
					rgSegs[1]		= SEG_SEVEN.SEG_C;
					rgSegs[2]		= (SEG_SEVEN)0;
					break;

				case "2":
					rgSegs[0]		= SEG_SEVEN.SEG_A;
					rgSegs[1]		= SEG_SEVEN.SEG_B;
					rgSegs[2]		= SEG_SEVEN.SEG_G;
					rgSegs[3]		= SEG_SEVEN.SEG_E;
					rgSegs[4]		= SEG_SEVEN.SEG_D;
					rgSegs[5]		= (SEG_SEVEN)0;
					break;

				case "3":
					rgSegs[0]		= SEG_SEVEN.SEG_A;
					rgSegs[1]		= SEG_SEVEN.SEG_B;
					rgSegs[2]		= SEG_SEVEN.SEG_G;
					rgSegs[3]		= SEG_SEVEN.SEG_C;
					rgSegs[4]		= SEG_SEVEN.SEG_D;
					rgSegs[5]		= (SEG_SEVEN)0;
					break;

				case "4":
					rgSegs[0]		= SEG_SEVEN.SEG_F;
					rgSegs[1]		= SEG_SEVEN.SEG_G;
					rgSegs[2]		= SEG_SEVEN.SEG_B;
					rgSegs[3]		= SEG_SEVEN.SEG_C;
					rgSegs[4]		= (SEG_SEVEN)0;
					break;

				case "5":
					rgSegs[0]		= SEG_SEVEN.SEG_A;
					rgSegs[1]		= SEG_SEVEN.SEG_F;
					rgSegs[2]		= SEG_SEVEN.SEG_G;
					rgSegs[3]		= SEG_SEVEN.SEG_C;
					rgSegs[4]		= SEG_SEVEN.SEG_D;
					rgSegs[5]		= (SEG_SEVEN)0;
					break;

				case "6":
					rgSegs[0]		= SEG_SEVEN.SEG_A;
					rgSegs[1]		= SEG_SEVEN.SEG_F;
					rgSegs[2]		= SEG_SEVEN.SEG_G;
					rgSegs[3]		= SEG_SEVEN.SEG_C;
					rgSegs[4]		= SEG_SEVEN.SEG_D;
					rgSegs[5]		= SEG_SEVEN.SEG_E;
					rgSegs[6]		= (SEG_SEVEN)0;
					break;

				case "7":
					rgSegs[0]		= SEG_SEVEN.SEG_A;
					rgSegs[1]		= SEG_SEVEN.SEG_B;
					rgSegs[2]		= SEG_SEVEN.SEG_C;
					rgSegs[3]		= (SEG_SEVEN)0;
					break;

				case "8":
					rgSegs[0]		= SEG_SEVEN.SEG_A;
					rgSegs[1]		= SEG_SEVEN.SEG_B;
					rgSegs[2]		= SEG_SEVEN.SEG_C;
					rgSegs[3]		= SEG_SEVEN.SEG_D;
					rgSegs[4]		= SEG_SEVEN.SEG_E;
					rgSegs[5]		= SEG_SEVEN.SEG_F;
					rgSegs[6]		= SEG_SEVEN.SEG_G;
					break;

				case "9":
					rgSegs[0]		= SEG_SEVEN.SEG_A;
					rgSegs[1]		= SEG_SEVEN.SEG_B;
					rgSegs[2]		= SEG_SEVEN.SEG_G;
					rgSegs[3]		= SEG_SEVEN.SEG_C;
					rgSegs[4]		= SEG_SEVEN.SEG_D;
					rgSegs[5]		= SEG_SEVEN.SEG_F;
					rgSegs[6]		= (SEG_SEVEN)0;
					break;


				// letters
				case "O":
					rgSegs[0]		= SEG_SEVEN.SEG_A;
					rgSegs[1]		= SEG_SEVEN.SEG_B;
					rgSegs[2]		= SEG_SEVEN.SEG_C;
					rgSegs[3]		= SEG_SEVEN.SEG_D;
					rgSegs[4]		= SEG_SEVEN.SEG_E;
					rgSegs[5]		= SEG_SEVEN.SEG_F;
					rgSegs[6]		= (SEG_SEVEN)0;
					break;

				case "L":
					rgSegs[0]		= SEG_SEVEN.SEG_F;
					rgSegs[1]		= SEG_SEVEN.SEG_D;
					rgSegs[2]		= SEG_SEVEN.SEG_E;
					rgSegs[3]		= (SEG_SEVEN)0;
					break;


				// other chars
				case "-":
					rgSegs[0]		= SEG_SEVEN.SEG_G;
					rgSegs[1]		= (SEG_SEVEN)0;
					break;

				case ".":
					rgSegs[0]		= SEG_SEVEN.SEG_POINT;
					rgSegs[1]		= (SEG_SEVEN)0;
					break;
			}

			// The six-point array is reused for every segment, and each case overwrites all six
			// points. The four-sided segments repeat point 3 in points 4 and 5 to fill the fixed
			// polygon size.
			Point	[]rgPoints		= new Point[6];
			for( int iLoop=0; iLoop<7 && (int)rgSegs[iLoop]!=0; iLoop++ )
			{
				int		cellHeight	= rc.Bottom-rc.Top;
				// Segment thickness is a sixteenth of the cell height, but never less than 2
				// pixels. For example, a 48-pixel cell gives 3 and a 20-pixel cell gives 2.
				int		segThickness	= Math.Max( 2, cellHeight/16 );

				int		iPadding	= 1;
				switch( rgSegs[iLoop] )
				{
					// Top bar: the outer edge runs along the cell top, inset by the padding, and
					// the inner edge is shorter by the thickness at each end, giving bevelled
					// corners.
					case SEG_SEVEN.SEG_A:
						rgPoints[0].X	= rc.Left+iPadding;
						rgPoints[0].Y	= rc.Top;

						rgPoints[1].X	= rc.Right-iPadding;
						rgPoints[1].Y	= rc.Top;

						rgPoints[2].X	= rgPoints[1].X - segThickness;
						rgPoints[2].Y	= rgPoints[1].Y + segThickness;

						rgPoints[3].X	= rgPoints[0].X + segThickness;
						rgPoints[3].Y	= rgPoints[1].Y + segThickness;

						rgPoints[4].X	= rgPoints[3].X;
						rgPoints[4].Y	= rgPoints[3].Y;

						rgPoints[5].X	= rgPoints[3].X;
						rgPoints[5].Y	= rgPoints[3].Y;
						break;

					// The right verticals run along rc.Right. The upper one ends 1 pixel above the
					// midline and the lower one starts 1 pixel below it, so the two do not touch.
					case SEG_SEVEN.SEG_B:
						rgPoints[0].X	= rc.Right;
						rgPoints[0].Y	= rc.Top+1;

						rgPoints[1].X	= rc.Right;
						rgPoints[1].Y	= (rc.Top+rc.Bottom)/2-iPadding;

						rgPoints[2].X	= rgPoints[1].X - segThickness;
						rgPoints[2].Y	= rgPoints[1].Y - segThickness;

						rgPoints[3].X	= rgPoints[1].X - segThickness;
						rgPoints[3].Y	= rgPoints[0].Y + segThickness;

						rgPoints[4].X	= rgPoints[3].X;
						rgPoints[4].Y	= rgPoints[3].Y;

						rgPoints[5].X	= rgPoints[3].X;
						rgPoints[5].Y	= rgPoints[3].Y;
						break;

					case SEG_SEVEN.SEG_C:
						rgPoints[0].X	= rc.Right;
						rgPoints[0].Y	= (rc.Top+rc.Bottom)/2+iPadding;

						rgPoints[1].X	= rc.Right;
						rgPoints[1].Y	= rc.Bottom-iPadding;

						rgPoints[2].X	= rgPoints[1].X - segThickness;
						rgPoints[2].Y	= rgPoints[1].Y - segThickness;

						rgPoints[3].X	= rgPoints[1].X - segThickness;
						rgPoints[3].Y	= rgPoints[0].Y + segThickness;

						rgPoints[4].X	= rgPoints[3].X;
						rgPoints[4].Y	= rgPoints[3].Y;

						rgPoints[5].X	= rgPoints[3].X;
						rgPoints[5].Y	= rgPoints[3].Y;
						break;

					case SEG_SEVEN.SEG_D:
						rgPoints[0].X	= rc.Right-iPadding;
						rgPoints[0].Y	= rc.Bottom;

						rgPoints[1].X	= rc.Left+iPadding;
						rgPoints[1].Y	= rc.Bottom;

						rgPoints[2].X	= rgPoints[1].X + segThickness;
						rgPoints[2].Y	= rgPoints[1].Y - segThickness;

						rgPoints[3].X	= rgPoints[0].X - segThickness;
						rgPoints[3].Y	= rgPoints[1].Y - segThickness;

						rgPoints[4].X	= rgPoints[3].X;
						rgPoints[4].Y	= rgPoints[3].Y;

						rgPoints[5].X	= rgPoints[3].X;
						rgPoints[5].Y	= rgPoints[3].Y;
						break;

					case SEG_SEVEN.SEG_E:
						rgPoints[0].X	= rc.Left;
						rgPoints[0].Y	= rc.Bottom-iPadding;

						rgPoints[1].X	= rc.Left;
						rgPoints[1].Y	= (rc.Top+rc.Bottom)/2+iPadding;

						rgPoints[2].X	= rgPoints[1].X + segThickness;
						rgPoints[2].Y	= rgPoints[1].Y + segThickness;

						rgPoints[3].X	= rgPoints[1].X + segThickness;
						rgPoints[3].Y	= rgPoints[0].Y - segThickness;

						rgPoints[4].X	= rgPoints[3].X;
						rgPoints[4].Y	= rgPoints[3].Y;

						rgPoints[5].X	= rgPoints[3].X;
						rgPoints[5].Y	= rgPoints[3].Y;
						break;

					case SEG_SEVEN.SEG_F:
						rgPoints[0].X	= rc.Left;
						rgPoints[0].Y	= (rc.Top+rc.Bottom)/2-iPadding;

						rgPoints[1].X	= rc.Left;
						rgPoints[1].Y	= rc.Top+iPadding;

						rgPoints[2].X	= rgPoints[1].X + segThickness;
						rgPoints[2].Y	= rgPoints[1].Y + segThickness;

						rgPoints[3].X	= rgPoints[1].X + segThickness;
						rgPoints[3].Y	= rgPoints[0].Y - segThickness;

						rgPoints[4].X	= rgPoints[3].X;
						rgPoints[4].Y	= rgPoints[3].Y;

						rgPoints[5].X	= rgPoints[3].X;
						rgPoints[5].Y	= rgPoints[3].Y;
						break;

					// The middle bar is the only six-sided segment: a bar one thickness high,
					// centered on the midline, with pointed ends half a thickness beyond its
					// straight part.
					case SEG_SEVEN.SEG_G:
						rgPoints[0].X	= rc.Left+segThickness;
						rgPoints[0].Y	= (rc.Top+rc.Bottom)/2-segThickness/2;

						rgPoints[1].X	= rc.Right-segThickness;
						rgPoints[1].Y	= (rc.Top+rc.Bottom)/2-segThickness/2;

						rgPoints[2].X	= rgPoints[1].X + segThickness/2;
						rgPoints[2].Y	= (rc.Top+rc.Bottom)/2;

						rgPoints[3].X	= rc.Right-segThickness;
						rgPoints[3].Y	= (rc.Top+rc.Bottom)/2+segThickness/2;

						rgPoints[4].X	= rc.Left+segThickness;
						rgPoints[4].Y	= (rc.Top+rc.Bottom)/2+segThickness/2;

						rgPoints[5].X	= rgPoints[4].X - segThickness/2;
						rgPoints[5].Y	= (rc.Top+rc.Bottom)/2;
						break;

					// The point is a square one thickness wide at the cell's bottom edge. It
					// starts 6 pixels left of the cell, which puts it in the 8-pixel gap after the
					// previous digit.
					case SEG_SEVEN.SEG_POINT:
						rgPoints[0].X	= rc.Left-6;
						rgPoints[0].Y	= rc.Bottom-segThickness;

						rgPoints[1].X	= rgPoints[0].X + segThickness;
						rgPoints[1].Y	= rc.Bottom-segThickness;

						rgPoints[2].X	= rgPoints[1].X;
						rgPoints[2].Y	= rc.Bottom;

						rgPoints[3].X	= rgPoints[0].X;
						rgPoints[3].Y	= rc.Bottom;

						rgPoints[4].X	= rgPoints[3].X;
						rgPoints[4].Y	= rgPoints[3].Y;

						rgPoints[5].X	= rgPoints[3].X;
						rgPoints[5].Y	= rgPoints[3].Y;
						break;
				}

				g.FillPolygon( br, rgPoints, System.Drawing.Drawing2D.FillMode.Winding );
			}
		}

		//=========================================================================================================

		/// <summary>
		/// Calculate Unit Rectangle
		/// </summary>
		protected Rectangle CalculateUnitRectangle( Graphics g, Rectangle clientRectangle, Rectangle captionRectangle, string value )
		{
			Rectangle	rc	= Rectangle.Empty;

			// vertical alignment
			int	iHeight		= Unit.Font.Height + 2;

			// is the caption along the top or bottom
			if( m_caption.Visible && captionRectangle != Rectangle.Empty && m_caption.Placement == CaptionPlacement.Bottom )
			{
				rc.X		= captionRectangle.X;
				// With the caption at the bottom, the label sits just above the caption and
				// overlaps it by 3 pixels. Otherwise it sits on the bottom edge of the screen.
				rc.Y		= captionRectangle.Top - iHeight + 3;
				rc.Width	= clientRectangle.Width;
				rc.Height	= iHeight;

				float cx	= (float)1.5 * g.MeasureString( value, Unit.Font ).Width;
				// The label is narrowed to 1.5 times the measured text width and centered. For
				// example, width 129 and text 40 give cx 60 and an inset of 34 on each side,
				// leaving a label 61 wide.
				rc.Inflate( -(rc.Width - (int)cx)/2, 0 );

				return rc;
			}
			else
			{
				rc.X		= clientRectangle.X;
				rc.Y		= clientRectangle.Bottom - iHeight;
				rc.Width	= clientRectangle.Width;
				rc.Height	= iHeight;

				float cx	= (float)1.5 * g.MeasureString( value, Unit.Font ).Width;
				rc.Inflate( -(rc.Width - (int)cx)/2, 0 );

				return rc;
			}
		}

		//=========================================================================================================

		/// <summary>
		/// Init Layout
		/// </summary>
		protected override void InitLayout()
		{
			base.InitLayout();

			// At run time the stored value is copied into the inherited m_internalValue and the
			// control repaints once layout starts. In design mode this is skipped.
			if( this.DesignMode == false )
			{
				m_internalValue	= m_value;
				Refresh();
			}
		}

		#region Properties
		/// <summary>
		/// Value
		/// </summary>
		[ Description( "The control's value" ) ]
		[ TypeConverter( typeof( TalroRix.SimpleObjectConverter ) ) ]
		public object Value
		{
			get
			{
				return m_value;
			}
			set
			{
				// Each assignment clears the previous error first. A null value then changes
				// nothing else: m_value keeps its value and nothing repaints.
				m_exceptionNotification.Clear();
				if( value != null )
				{
					Type	t	= value.GetType();
					if( t.IsArray )
					{
						// A one-dimensional array is averaged: each element is converted to float,
						// the floats are summed, and the sum is divided by the length as a
						// decimal. For example, {1, 2, 3} gives 2. At the first element that
						// cannot be converted, an error is recorded and the summing loop stops.
						Array	arr	= value as Array;
						int		iRank	= arr.Rank;
						if( iRank == 1 )
						{
							int		iLength		= arr.Length;
							float	sum			= 0;
							for( int iLoop=0; iLoop<iLength; iLoop++ )
							{
								try
								{
									sum	+= (float)Convert.ChangeType( arr.GetValue( iLoop ), TypeCode.Single );
								}
								catch( Exception e )
								{
									m_exceptionNotification.Exception = new NonNumericValueExeption( ControlName, "Value", e );
									break;
								}
							}
							// An empty array leaves m_value unchanged.
							if( iLength > 0 )
								m_value		= (decimal)sum/(decimal)iLength;
						}
						else
						{
							// An array of any other rank is only reported as an error, and m_value
							// is left as it was.
							m_exceptionNotification.Exception = new InvalidArrayDimensionException( this.ControlName, "Value", iRank, 1 );
						}
					}
					else
					{
						try
						{
							// A scalar is converted to decimal. If the conversion fails, m_value
							// keeps its old value and the error is recorded.
							m_value	= (decimal)Convert.ChangeType( value, TypeCode.Decimal );
						}
						catch( Exception e )
						{
							m_exceptionNotification.Exception = new NonNumericValueExeption( this.ControlName, "Value", e );
						}
					}

					// In the designer the new value is shown at once. At run time the change goes
					// through the inherited PropertySet with the property name instead.
					if( DesignMode )
					{
						m_internalValue	= m_value;
						Refresh();
					}
					else
					{
						PropertySet( "Value" );
					}
				}
			}
		}

		/// <summary>
		/// Unit
		/// </summary>
		[ Description( "The control's unit of its display value" ) ]
		public TextDisplay Unit
		{
			get
			{
				return m_unit;
			}
			set
			{
				// The new TextDisplay is used as it is for layout and drawing from the next paint
				// on.
				m_unit	= value;
				Refresh();
			}
		}

		/// <summary>
		/// Resolution
		/// </summary>
		[ Description( "The control's resolution of its display value" ) ]
		public Resolution Resolution
		{
			get
			{
				return m_resolution;
			}
			set
			{
				// Changing the resolution changes the cell count, the overload limit and the
				// number of background digits on the next paint.
				m_resolution	= value;
				Refresh();
			}
		}

		/// <summary>
		/// DisplayValue
		/// </summary>
		[ EditorBrowsable( EditorBrowsableState.Never ) ]
		[ Browsable( false ) ]
		[ DesignerSerializationVisibility( DesignerSerializationVisibility.Hidden ) ]
		public ReadOnlyDisplay DisplayValue
		{
			get
			{
				return m_displayValue;
			}
			set
			{
				m_displayValue	= value;
			}
		}

		/// <summary>
		/// BackColor
		/// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
		[ DesignerSerializationVisibility( DesignerSerializationVisibility.Hidden ) ]
		[ Browsable( false ) ]
		public Color BackColor
		{
			get
			{
				return base.BackColor;
			}
			set
			{
				// BackColor only fills the area outside the display screen. It is hidden from the
				// designer and is not serialized.
				base.BackColor	= value;
			}
		}

		/// <summary>
		/// Color
		/// </summary>
		[ Description( "The color used for the value" ) ]
		public override Color ForeColor
		{
			get
			{
				return m_foreColor;
			}
			set
			{
				// The color is kept in m_foreColor for the segment brushes and also passed to the
				// base class, and the getter returns the stored field.
				m_foreColor		= value;
				base.ForeColor	= value;
				Refresh();
			}
		}

		/// <summary>
		/// DisplayColor
		/// </summary>
		[ Description( "Color of the display screen" ) ]
		public Color DisplayColor
		{
			get
			{
				return m_displayColor;
			}
			set
			{
				// DisplayColor is the screen fill: a solid fill on a flat surface, or the base of
				// the gradient on a highlighted one.
				m_displayColor	= value;
				Refresh();
			}
		}

		/// <summary>
		/// BackgroundSegment
		/// </summary>
		[ Description( "Determines if Background segments are displayed" ) ]
		public bool BackgroundSegment
		{
			get
			{
				return m_backgroundSegment;
			}
			set
			{
				m_backgroundSegment	= value;
				Refresh();
			}
		}

		#endregion

		//=========================================================================================================

		/// <summary>
		/// Show Property Pages
		/// </summary>
		protected override bool ShowPropertyPages()
		{
			try
			{
				// The editor dialog opens only in design mode. Outside it nothing happens and the
				// method still returns true. It returns false only when opening the editor throws.
				if ( this.DesignMode )
				{
					DVMEditor dlg = new DVMEditor();
					dlg.EditComponent( null, this );
				}
			}
			catch(Exception)
			{

				return false;
			}
			return true;
		}



	}
}
