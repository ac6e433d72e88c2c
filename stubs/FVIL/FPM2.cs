// Stand-in for the FVIL imaging library, which no package registry serves: feature edges of a
// pattern found with a plain gradient threshold.
using System;
using System.Collections.Generic;
using FVIL.Data;
using FVIL.Data.Pattern;
using FVIL.Edge;

namespace FVIL.Edge
{
    /// <summary>One edge pixel: its position and gradient direction in degrees</summary>
    public class CFviEdgeData
    {
        public CFviPoint Position { get; set; }
        public double Angle { get; set; }
    }
}

namespace FVIL.FPM2
{
    /// <summary>A matching template made from a pattern; a new one has no pattern and no edges.</summary>
    public class CFviFPM2Template
    {
        /// <summary>Least grey-level difference across a pixel that makes it an edge</summary>
        private const int EdgeThreshold = 32;
        private readonly CFviPattern m_pattern = new CFviPattern();

        public CFviFPM2Template() { }
        public CFviFPM2Template(CFviPattern pattern) { m_pattern = (CFviPattern)pattern.Clone(); }

        /// <summary>Inner pixels of the pattern whose gradient reaches the threshold, masked pixels left out</summary>
        public List<CFviEdgeData> GetFeatureEdges()
        {
            List<CFviEdgeData> edges = new List<CFviEdgeData>();
            for (int y = 1; y < m_pattern.Height - 1; y++)
            {
                for (int x = 1; x < m_pattern.Width - 1; x++)
                {
                    if ((m_pattern.GetMask(x, y) & MaskBit.Mask) != 0)
                        continue;
                    int gx = m_pattern[x + 1, y] - m_pattern[x - 1, y];
                    int gy = m_pattern[x, y + 1] - m_pattern[x, y - 1];
                    if (gx * gx + gy * gy >= EdgeThreshold * EdgeThreshold)
                        edges.Add(new CFviEdgeData { Position = new CFviPoint(x, y), Angle = Math.Atan2(gy, gx) * 180 / Math.PI });
                }
            }
            return edges;
        }
    }
}
