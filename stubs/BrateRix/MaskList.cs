// Stand-in for the BrateRix zip component's list of file masks (the real component is a Windows
// COM/ActiveX control and DLL that can't be had here).
using System.Collections.Generic;
using System.Text.RegularExpressions;
using BrateRix;

namespace BrateRixStub
{
    /// <summary>FilesToProcess and FilesToExclude: masks with * and ? matched on entry names.</summary>
    public class MaskList : global::BrateRix.BrateRixList
    {
        internal readonly List<string> Masks = new List<string>();

        public void Add(string sItemMask) { Masks.Add(sItemMask); }
        public void Remove(int lIndex) { Masks.RemoveAt(lIndex); }
        public void Clear() { Masks.Clear(); }

        /// <summary>
        /// A mask without a folder part is matched on the name's last part, one with a folder part
        /// on the whole name; case is ignored and \ counts as /.
        /// </summary>
        internal static bool Matches(string mask, string name)
        {
            mask = mask.Replace('\\', '/');
            name = name.Replace('\\', '/').TrimEnd('/');
            if (mask.IndexOf('/') < 0) name = name.Substring(name.LastIndexOf('/') + 1);
            string pattern = "^" + Regex.Escape(mask).Replace(@"\*", ".*").Replace(@"\?", ".") + "$";
            return Regex.IsMatch(name, pattern, RegexOptions.IgnoreCase | RegexOptions.Singleline);
        }

        /// <summary>An empty list matches every name.</summary>
        internal bool MatchesAny(string name, bool emptyMatches)
        {
            if (Masks.Count == 0) return emptyMatches;
            foreach (string mask in Masks)
                if (Matches(mask, name)) return true;
            return false;
        }
    }
}
