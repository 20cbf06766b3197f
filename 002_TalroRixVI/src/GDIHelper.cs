/*
 * Static drawing helpers. These include percentage inflation of rectangles, clamped darkening and
 * lightening of colours, and borders in sunken, raised, flat and etched styles. They also draw 3D
 * edges, where round edges are built from short arcs each shaded by its angle to a fixed light
 * direction. DrawBorder builds its shades with LightenBy and DarkenBy, and Draw3DEdge picks the
 * round or rectangular routine.
 */
namespace TalroRix.VI
{
	using System;
	using System.Drawing;
	using System.Drawing.Drawing2D;
	using System.Reflection;

	[Obfuscation(Exclude=false, ApplyToMembers=true)]
	public class GDIHelper
	{
		public GDIHelper()
		{

		}

		static public void InflateRectangle (ref Rectangle rc, float xPercent, float yPercent)
		{
			int	width  = rc.Width;
			int height = rc.Height;

			// The percentage is of the full size and is added on each side. For example, 200x100
			// at 10 and 20 percent inflates by 20 and 20, giving 240x140. Fractions are truncated,
			// and negative percentages shrink the rectangle.
			int x = (int) (xPercent / 100.0f * width);
			int y = (int) (yPercent / 100.0f * height);

			rc.Inflate (x, y);
		}

		static public Rectangle InflateRectangle (Rectangle rectangle, float xPercent, float yPercent)
		{
			Rectangle	rc = rectangle;

			int	width  = rc.Width;
			int height = rc.Height;

			int x = (int) (xPercent / 100.0f * width);
			int y = (int) (yPercent / 100.0f * height);

			rc.Inflate (x, y);
			return rc;
		}

		/// <summary>
		/// Each channel is lowered and clamped at 0, and alpha is always forced to 255. For
		/// example, (100, 200, 30) darkened by 50 becomes (50, 150, 0).
		/// </summary>
		static public Color DarkenBy (Color color, int darkenby)
		{
			return Color.FromArgb (255, Math.Max (color.R - darkenby, 0), 
										Math.Max (color.G - darkenby, 0),
										Math.Max (color.B - darkenby, 0));
		}

		static public Color LightenBy (Color color, int lightenby)
		{
			return Color.FromArgb (255, Math.Min (color.R + lightenby, 255), 
										Math.Min (color.G + lightenby, 255),
										Math.Min (color.B + lightenby, 255));
		}

		/// <summary>
		/// The border is drawn inward from rc. Sunken and raised styles draw one light L and one
		/// dark L per pixel of thickness, shrinking rc by one pixel each time.
		/// </summary>
		static public void DrawBorder (Graphics g, Color color, Rectangle rc, Border style, int thickness)
		{
			Color	color1 = LightenBy (color, 40);
			Color	color4 = DarkenBy (color, 128);

			// Sunken puts the light colour on the bottom and right and the dark colour on the top
			// and left. Raised swaps them.
			if (style == Border.Sunken) {
				Point [] corners = new Point[3] {Point.Empty, Point.Empty, Point.Empty};

				for (int thick = 0; thick < thickness; thick ++) {
					corners [0].X = rc.Left;
					corners [0].Y = rc.Bottom;
					corners [1].X = rc.Right;
					corners [1].Y = rc.Bottom;
					corners [2].X = rc.Right;
					corners [2].Y = rc.Top;

					g.DrawLines (new Pen (color1,1), corners );

					corners [0].X = rc.Left;
					corners [0].Y = rc.Bottom;
					corners [1].X = rc.Left;
					corners [1].Y = rc.Top;
					corners [2].X = rc.Right;
					corners [2].Y = rc.Top;

					g.DrawLines (new Pen (color4,1), corners ) ;

					rc.Inflate (-1, -1);
				}
			}

			if (style == Border.Raised) {
				Point [] corners = new Point[3] {Point.Empty, Point.Empty, Point.Empty};
				for (int thick = 0; thick < thickness; thick ++) {
					corners [0].X = rc.Left;
					corners [0].Y = rc.Bottom;
					corners [1].X = rc.Right;
					corners [1].Y = rc.Bottom;
					corners [2].X = rc.Right;
					corners [2].Y = rc.Top;

					g.DrawLines (new Pen (color4,1), corners );

					corners [0].X = rc.Left;
					corners [0].Y = rc.Bottom;
					corners [1].X = rc.Left;
					corners [1].Y = rc.Top;
					corners [2].X = rc.Right;
					corners [2].Y = rc.Top;

					g.DrawLines (new Pen (color1,1), corners ) ;

					rc.Inflate (-1, -1);
				}
			}

			if (style == Border.Flat) {
				g.DrawRectangle (new Pen (DarkenBy (color, 100), 1), rc);
			}
			
			// For rc (0,0,100,50), the dark rectangle becomes (1,1,97,47) and the white one
			// (2,2,97,47). The two are the same size, with the white one offset one pixel down and
			// right.
			if (style == Border.Etched) {
				Rectangle	min = rc;
				min.Inflate (-1, -1);

				Rectangle	max = rc;
				max.Inflate (-1, -1);

				min.X ++;
				min.Y ++;
				min.Width --; 
				min.Height --;
				g.DrawRectangle (new Pen(Color.White, 1), min);

				

				max.Width --; 
				max.Height --;
				g.DrawRectangle (new Pen(SystemColors.ControlDark,1), max);
			}
		}
	
		static public void Draw3DEdge (Graphics g, Rectangle rc, Color highlight, Color shadow, int thickness, Shape3D shape, Effect3D effect)
		{
			if (shape == Shape3D.Circular)
				Draw3DCircularEdge (g, rc, highlight, shadow, thickness, effect);
			else
				Draw3DRectangularEdge (g, rc, highlight, shadow, thickness, effect);
		}


		static  private void Draw3DCircularEdge (Graphics g, Rectangle rc, 
										          Color highlight, Color shadow, 
												  int thickness, Effect3D effect)
		{

			double		value;

			int maxColorValue = 255;

			// A thickness of zero throws DivideByZeroException here.
			int		colorDecrement = maxColorValue / thickness;

			int	start;
			int stop;
			int	increment;

			start	  = 0;
			increment = 5;

			// The ring is divided into 72 steps of 5 degrees, each shaded by the angle at its
			// middle.
			rc.Inflate (1, 1);

			for (int idx = 0; idx < 360/increment; idx ++) {
				stop  = (start + increment);
				// Integer division sets the middle angle. For example, start 0 and stop 5 give 2,
				// and start 270 gives 272. Values above 180 become negative radians, so 272
				// becomes -88 degrees, keeping the angle within minus pi to pi.
				value = (start + stop) / 2;
				double angle;

				if (value > 180)
					angle = - 1 * (360 - value) * (Math.PI / 180);
				else
					angle = (value) * (Math.PI / 180);

				Color color;
				if (effect == Effect3D.Raised)
					color = GetLightedColor (angle, highlight, shadow);
				else
					color = GetLightedColorInverted  (angle, highlight, shadow);

				Pen		pn = new Pen (System.Drawing.Color.FromArgb (maxColorValue, color), thickness);

				// Each arc starts at its step but sweeps 30 degrees, so neighbouring arcs overlap
				// and each later one paints over the earlier ones.
				g.DrawArc (pn, rc, start, 30);

				start += increment;
			}
		}

		static private void Draw3DRectangularEdge (Graphics g, Rectangle rc, 
													Color highlight, Color shadow, 
													int thickness, Effect3D effect)
		{
		}

		static private Color GetLightedColor	(double dAngle, Color crBright, Color crDark)
		{
			const double	dTwoPI = 6.283185307179586;
			const double	dStartLightAngle = - 2.356; 

			double		dAngleBetween;

			// Because cosine is even and repeats every 2 pi, both folds below leave the cosine
			// unchanged. The ratio is therefore always half of one plus the cosine of the
			// difference between the light angle and the segment angle.
			dAngleBetween = dStartLightAngle - dAngle;
			
			if (dAngleBetween < - Math.PI)
			{
				dAngleBetween = dTwoPI + dAngleBetween;
			}
			else if (dAngleBetween > - Math.PI)
			{
				dAngleBetween = dTwoPI - dAngleBetween;
			}

			double		dRatio;

			// The ratio runs from 1 when the segment faces the light, giving pure crBright, to 0
			// when it faces away, giving pure crDark. For example, a ratio of 0.5 between white
			// and black gives 127 per channel after truncation.
			dRatio = 0.5 * (Math.Cos (dAngleBetween) + 1);
			
			byte newR	= (byte)(dRatio * crBright.R + (1 - dRatio) * crDark.R);
			byte newG	= (byte)(dRatio * crBright.G + (1 - dRatio) * crDark.G);
			byte newB	= (byte)(dRatio * crBright.B + (1 - dRatio) * crDark.B);

			return Color.FromArgb (255, newR, newG, newB);
		}

		static private Color GetLightedColorInverted (double dAngle, Color crBright, Color crDark)
		{
			const double	dTwoPI = 6.283185307179586;
			const double	dStartLightAngle = - 2.356; 

			double		dAngleBetween;

			dAngleBetween = dStartLightAngle - dAngle;
			
			if (dAngleBetween < - Math.PI)
			{
				dAngleBetween = dTwoPI + dAngleBetween;
			}
			else if (dAngleBetween > - Math.PI)
			{
				dAngleBetween = dTwoPI - dAngleBetween;
			}

			double		dRatio;

			dRatio = 0.5 * (Math.Cos (dAngleBetween) + 1);
			
			// InvertedRatio
			byte newR = (byte) (dRatio * crDark.R + (1 - dRatio) * crBright.R);
			byte newG = (byte) (dRatio * crDark.G + (1 - dRatio) * crBright.G);
			byte newB = (byte) (dRatio * crDark.B + (1 - dRatio) * crBright.B);

			return Color.FromArgb (255, newR, newG, newB);
		}
	}
}
