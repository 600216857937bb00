using System.Collections.Generic;

namespace Ready.Models
{
    /// <summary>
    /// Peaks of one channel, one point per block of frames: the highest sample in MaxDataList and
    /// the lowest in MinDataList, both in -1.0 to 1.0, filled by BassManager.GetWavePeakData.
    /// </summary>
    public class WavePeakData
    {
        public List<float> MaxDataList { get; } = new();

        public List<float> MinDataList { get; } = new();
    }
}
