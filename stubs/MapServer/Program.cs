// Stand-in for the static map web service that PhotoMerge's GetGoogleMap asks (setting Maps_url), which needs the internet.
// A localhost server: GET /staticmap?center=<lat>,<lng>&zoom=<z>&size=<W>x<H>&maptype=<roadmap|satellite|terrain|hybrid>
// answers a W x H PNG drawn from the request (tint by map type, lat/long grid by zoom, scale bar, centre marker, coordinates).
// Anything else gets 400. Usage: mono MapServer.exe [port]  (default 8765); it runs until killed.
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.Globalization;
using System.IO;
using System.Net;

namespace MapServer
{
    internal static class Program
    {
        private static void Main(string[] args)
        {
            var listener = new HttpListener();
            string prefix = $"http://127.0.0.1:{(args.Length > 0 ? int.Parse(args[0]) : 8765)}/";
            listener.Prefixes.Add(prefix);
            listener.Start();
            Console.WriteLine("Map server listening on " + prefix + "staticmap");
            while (true)
            {
                var ctx = listener.GetContext();
                try
                {
                    byte[] png = Render(ctx.Request);
                    ctx.Response.ContentType = "image/png";
                    ctx.Response.OutputStream.Write(png, 0, png.Length);
                }
                catch (FormatException e)
                {
                    ctx.Response.StatusCode = 400;
                    using (var w = new StreamWriter(ctx.Response.OutputStream)) w.Write(e.Message);
                }
                ctx.Response.Close();
            }
        }

        private static byte[] Render(HttpListenerRequest req)
        {
            var q = req.QueryString;
            var inv = CultureInfo.InvariantCulture;
            string[] center = (q["center"] ?? "").Split(','), size = (q["size"] ?? "").Split('x');
            // Only a numeric "lat,lng" centre passes this check. The public static map service
            // also accepts an address or place name as the centre, but this stub answers that with
            // 400.
            if (req.HttpMethod != "GET" || req.Url.AbsolutePath != "/staticmap" || center.Length != 2 || size.Length != 2
                || !double.TryParse(center[0], NumberStyles.Float, inv, out double lat) || !double.TryParse(center[1], NumberStyles.Float, inv, out double lng)
                || !int.TryParse(q["zoom"], NumberStyles.None, inv, out int zoom) || !int.TryParse(size[0], NumberStyles.None, inv, out int w)
                || !int.TryParse(size[1], NumberStyles.None, inv, out int h)
                || Math.Abs(lat) > 85 || Math.Abs(lng) > 180 || zoom > 21 || w < 1 || h < 1 || w > 4096 || h > 4096)
                throw new FormatException("Expected GET /staticmap?center=<lat>,<lng>&zoom=<0-21>&size=<W>x<H>&maptype=<roadmap|satellite|terrain|hybrid>");
            Color background, ink;
            // When maptype is absent, the switch falls to the default branch and the request gets
            // 400, whereas the public service then draws a roadmap.
            switch (q["maptype"])
            {
                case "roadmap": background = Color.FromArgb(242, 239, 233); ink = Color.FromArgb(150, 150, 150); break;
                case "satellite": background = Color.FromArgb(46, 64, 42); ink = Color.FromArgb(200, 200, 200); break;
                case "terrain": background = Color.FromArgb(215, 228, 190); ink = Color.FromArgb(120, 140, 100); break;
                case "hybrid": background = Color.FromArgb(52, 70, 62); ink = Color.FromArgb(235, 220, 120); break;
                default: throw new FormatException("Unknown maptype");
            }

            // Web Mercator: the world is 256 * 2^zoom pixels wide.
            double world = 256 * Math.Pow(2, zoom), pxPerDegree = world / 360;
            Func<double, double> mercator = a => Math.Log(Math.Tan(Math.PI / 4 + a * Math.PI / 360)) * world / (2 * Math.PI);
            Func<double, double> toX = a => w / 2.0 + (a - lng) * pxPerDegree, toY = a => h / 2.0 - (mercator(a) - mercator(lat));
            Func<double, double> latAt = y => Math.Atan(Math.Sinh((mercator(lat) + h / 2.0 - y) * 2 * Math.PI / world)) * 180 / Math.PI;
            double step = Nice(100 / pxPerDegree);

            using (var bmp = new Bitmap(w, h))
            using (var g = Graphics.FromImage(bmp))
            using (var pen = new Pen(ink))
            using (var font = new Font(FontFamily.GenericSansSerif, 9))
            using (var text = new SolidBrush(ink))
            {
                g.Clear(background);
                for (double a = Math.Ceiling((lng - w / 2.0 / pxPerDegree) / step) * step; toX(a) < w; a += step)
                {
                    g.DrawLine(pen, (float)toX(a), 0, (float)toX(a), h);
                    g.DrawString(a.ToString("0.######", inv) + "°", font, text, (float)toX(a) + 2, h - 16);
                }
                for (double a = Math.Ceiling(Math.Max(latAt(h), -85) / step) * step; a <= Math.Min(latAt(0), 85); a += step)
                {
                    g.DrawLine(pen, 0, (float)toY(a), w, (float)toY(a));
                    g.DrawString(a.ToString("0.######", inv) + "°", font, text, 2, (float)toY(a) + 1);
                }

                double metresPerPx = 40075016.686 * Math.Cos(lat * Math.PI / 180) / world, metres = Nice(metresPerPx * w / 4);
                float barX = 10, barY = h - 30, barW = (float)(metres / metresPerPx);
                using (var bar = new Pen(ink, 3)) g.DrawLine(bar, barX, barY, barX + barW, barY);
                g.DrawString(metres >= 1000 ? (metres / 1000).ToString(inv) + " km" : metres.ToString(inv) + " m", font, text, barX, barY - 16);

                float cx = w / 2f, cy = h / 2f;
                g.FillEllipse(Brushes.Red, cx - 6, cy - 6, 12, 12);
                g.DrawEllipse(Pens.White, cx - 6, cy - 6, 12, 12);
                g.DrawString($"{lat.ToString("0.00000", inv)}, {lng.ToString("0.00000", inv)}  zoom {zoom}  {q["maptype"]}", font, text, 4, 4);

                var ms = new MemoryStream();
                bmp.Save(ms, ImageFormat.Png);
                return ms.ToArray();
            }
        }

        // Rounds down to 1, 2 or 5 times a power of ten.
        private static double Nice(double x)
        {
            double p = Math.Pow(10, Math.Floor(Math.Log10(x))), f = x / p;
            return (f < 2 ? 1 : f < 5 ? 2 : 5) * p;
        }
    }
}
