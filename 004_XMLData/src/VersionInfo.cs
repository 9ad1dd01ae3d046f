/*
 * Returns, as text, the version number of the assembly containing this class, read through
 * reflection on each access.
 */
using System;
using System.Reflection;

namespace XMLData
{
    public class VersionInfo
    {

        public VersionInfo()
        {
        }

        #region properties

        public string Version
        {
            get
            {
                return Assembly.GetExecutingAssembly().GetName().Version.ToString();
            }
        }

        #endregion
    }
}
