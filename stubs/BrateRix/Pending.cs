// Stand-in for the BrateRix zip component: the operations that come with their own issues.
using System;
using BrateRix;

namespace BrateRixStub
{
    public partial class ZipComponent
    {
        public bzError Convert(bzConversionType bctConversion) { throw new NotSupportedException(); }
    }
}
