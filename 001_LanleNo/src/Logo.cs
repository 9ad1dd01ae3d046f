using System;
using System.Drawing;

namespace LanleNo
{


	/// <summary>
	/// Loads the same bitmap twice and scales both copies to 190 units wide.
	/// </summary>
	public class Logo
	{
		private static int bwidth=190;
		private static double bfwidth=Convert.ToDouble(bwidth);

		public Bitmap	RentaLia=null;
		public Bitmap	MiviZa=null;

		public Logo()
		{
			
			// Path is relative to the application's folder (the exe's); a missing file throws from the
			// constructor.
			Bitmap bmp= new Bitmap(AppDomain.CurrentDomain.BaseDirectory.TrimEnd(System.IO.Path.DirectorySeparatorChar)
					+ "\\graphics\\LogoCropped.bmp".Replace('\\', System.IO.Path.DirectorySeparatorChar));
			//get true scale for height/width, the scale the image to small
			float factor= (float) bmp.Height/(float)bmp.Width;
			// Height keeps the aspect ratio; for example, a 380 x 95 source gives 190 x 47.
			Size logosize= new Size(bwidth, (int) (factor * bfwidth));
			RentaLia=new Bitmap( bmp, logosize);
			bmp.Dispose();

			//repeat for logo 2
			Bitmap bmp1= new Bitmap(AppDomain.CurrentDomain.BaseDirectory.TrimEnd(System.IO.Path.DirectorySeparatorChar)
				+ "\\graphics\\LogoCropped.bmp".Replace('\\', System.IO.Path.DirectorySeparatorChar));
			//get true scale for height/width, the scale the image to small
			factor= (float) bmp1.Height/(float)bmp1.Width;
			logosize= new Size(bwidth, (int) (factor * bfwidth));
			// bmp1 is never disposed, so its file stays locked until finalisation.
			MiviZa=new Bitmap( bmp1, logosize);

		}


	}
}
