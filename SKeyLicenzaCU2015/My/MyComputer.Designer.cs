namespace SKeyLicenzaCU2015.My {
    using System.CodeDom.Compiler;
    using System.Diagnostics;
    using System.Runtime.CompilerServices;
    using System.ComponentModel;
    using System.Net.Sockets;
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.Devices;
    using Microsoft.VisualBasic.CompilerServices;
    
    
    [GeneratedCodeAttribute("MyTemplate", "10.0.0.0")]
    [EditorBrowsable(EditorBrowsableState.Never)]
    internal class MyComputer : global::Microsoft.VisualBasic.Devices.Computer {
        [DebuggerHidden()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MyComputer() : 
                base() {
        }
    }
}
