// Stand-in for Rhino's Curve.GetLength and Curve.DuplicateSegments, which Rhino3dm lacks.
using System.Linq;

namespace Rhino.Geometry
{
    public static class CurveExtensions
    {
        static readonly double[] gaussX = { -0.9061798459386640, -0.5384693101056831, 0, 0.5384693101056831, 0.9061798459386640 };
        static readonly double[] gaussW = { 0.2369268850561891, 0.4786286704993665, 0.5688888888888889, 0.4786286704993665, 0.2369268850561891 };

        /// <summary>Arc length: a polyline's own length, else the speed |C'(t)| integrated over each span, by 5-point Gauss on 8 pieces.</summary>
        public static double GetLength(this Curve curve)
        {
            if (curve.TryGetPolyline(out Polyline polyline)) return polyline.Length;
            double length = 0;
            for (int s = 0; s < curve.SpanCount; s++)
            {
                var span = curve.SpanDomain(s);
                for (int k = 0; k < 8; k++)
                {
                    double a = span.ParameterAt(k / 8.0), b = span.ParameterAt((k + 1) / 8.0);
                    for (int g = 0; g < 5; g++)
                        length += (b - a) / 2 * gaussW[g] * curve.DerivativeAt((a + b) / 2 + (b - a) / 2 * gaussX[g], 1)[1].Length;
                }
            }
            return length;
        }

        /// <summary>Polycurves give their segments and polylines their lines, each exploded in turn; any other curve gives a copy of itself.</summary>
        public static Curve[] DuplicateSegments(this Curve curve)
        {
            if (curve is PolyCurve polyCurve)
                return polyCurve.Explode().SelectMany(DuplicateSegments).ToArray();
            if (curve.TryGetPolyline(out Polyline polyline))
                return polyline.GetSegments().Select(line => (Curve)new LineCurve(line)).ToArray();
            return new[] { curve.DuplicateCurve() };
        }
    }
}
