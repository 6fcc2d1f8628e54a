using System;
using System.IO;

namespace GalmeVik.Models
{
    public static class VideoUtility
    {
        /// <summary>
        /// Folder that holds the RTSP source filter the video SDK loads (its ExtraDLLPath): the
        /// application's folder, where the program's DLLs are installed.
        /// </summary>
        public static DirectoryInfo GetDatasteadRtspFilter()
        {
            return new DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory);
        }
    }
}
