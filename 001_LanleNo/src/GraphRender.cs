using System;
using System.Drawing;

namespace LanleNo
{
	/// <summary>
	/// The charge and power graph drawn on a Graphics (print page or screen) in its own units:
	/// GraphRenderPDF with unscaled margins. Its drawing calls have the same form on a Graphics
	/// as on a C1PdfDocument, so PaintGraph takes either.
	/// </summary>
	public class GraphRender : GraphRenderPDF
	{
		public GraphRender(float originx, float originy, float width, float height)
			: base(originx, originy, width, height, new PointF(1, 1))
		{
		}
	}
}
