// Stand-in for the BenjaminSchroeter.GeoNames client of the geonames.org web service, which needs the internet.
// It answers from gazetteer.csv next to this assembly (Id;Name;ParentId;Latitude;Longitude;Elevation): Earth, continents,
// countries, regions and, under them, places with coordinates and elevation in metres. The nearest place answers; as the
// service at sea, none (null) farther than 300 km, e.g. at 0,0 for a photo without GPS.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;

namespace BenjaminSchroeter.GeoNames
{
    public enum GeoNamesDataStyle { Full = 3 }
    public enum ElevationModel { Gazetteer }

    public class Geoname
    {
        internal Geoname Parent;
        internal double? Latitude, Longitude;
        internal int Elevation;

        public int Id { get; internal set; }
        public string Name { get; internal set; }
        public string CountryName => Hierarchy(GeoNamesDataStyle.Full).ElementAtOrDefault(2)?.Name;

        // Earth first, then continent, country, region and the place itself.
        public List<Geoname> Hierarchy(GeoNamesDataStyle style)
        {
            var path = new List<Geoname>();
            for (var g = this; g != null; g = g.Parent) path.Insert(0, g);
            return path;
        }
    }

    public static class GeoNamesOrgWebservice
    {
        private static readonly List<Geoname> Places = Load();

        public static Geoname FindNearby(decimal lat, decimal lng, GeoNamesDataStyle style)
        {
            var nearest = Places.Select(p => new { Place = p, Km = 6371 * Distance((double)lat, (double)lng, p.Latitude.Value, p.Longitude.Value) })
                .OrderBy(x => x.Km).First();
            return nearest.Km < 300 ? nearest.Place : null;
        }

        public static int GetElevation(decimal lat, decimal lng, ElevationModel model) => FindNearby(lat, lng, GeoNamesDataStyle.Full).Elevation;

        // Central angle between two points on the sphere (haversine); the order it gives is the order of great-circle distances.
        private static double Distance(double lat1, double lng1, double lat2, double lng2)
        {
            double r = Math.PI / 180, a = Math.Pow(Math.Sin((lat2 - lat1) * r / 2), 2)
                + Math.Cos(lat1 * r) * Math.Cos(lat2 * r) * Math.Pow(Math.Sin((lng2 - lng1) * r / 2), 2);
            return 2 * Math.Asin(Math.Sqrt(a));
        }

        private static List<Geoname> Load()
        {
            string file = Path.Combine(Path.GetDirectoryName(typeof(Geoname).Assembly.Location), "gazetteer.csv");
            var rows = File.ReadAllLines(file, Encoding.UTF8).Skip(1).Where(l => l.Trim() != "").Select(l => l.Split(';')).ToList();
            var all = rows.ToDictionary(f => f[0], f => new Geoname { Id = int.Parse(f[0]), Name = f[1] });
            foreach (var f in rows)
            {
                var g = all[f[0]];
                if (f[2] != "") g.Parent = all[f[2]];
                if (f[3] == "") continue;
                g.Latitude = double.Parse(f[3], CultureInfo.InvariantCulture);
                g.Longitude = double.Parse(f[4], CultureInfo.InvariantCulture);
                g.Elevation = int.Parse(f[5]);
            }
            return all.Values.Where(g => g.Latitude.HasValue).ToList();
        }
    }
}
