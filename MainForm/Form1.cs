using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace WindowsApplication1 {
    public partial class Form1 : System.Windows.Forms.Form {
        private static List<global::System.WeakReference> __ENCList = new List<global::System.WeakReference>();

        [global::System.Diagnostics.DebuggerNonUserCode()]
        public Form1() {
            // Registered before InitializeComponent, so the entry exists even if control setup
            // throws.
            __ENCAddToList(this);
            InitializeComponent();
        }

        protected virtual void Button2_Click(object sender, EventArgs e) {
            
        }

        private void ProgressBar1_Click(object sender, EventArgs e) {
            
        }

        /// <summary>
        /// Keeps a weak reference to every Form1 built; weak so the list never keeps a closed form
        /// alive. The list is compacted only when full, so it grows without bound only while
        /// instances stay alive.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCode()]
        private static void __ENCAddToList(object value) {
            lock (__ENCList) {
                // When full, live entries slide to the front in order, dead ones are dropped, and
                // capacity shrinks to the live count. Example: 4 entries, 1 alive, leaves Count 1,
                // Capacity 1, then Add regrows it.
                if (__ENCList.Count == __ENCList.Capacity) {
                    int num = 0;
                    int num2 = checked(__ENCList.Count - 1);
                    int num3 = num;
                    while (num3 <= num2) {
                        global::System.WeakReference weakReference = __ENCList[num3];
                        if (weakReference.IsAlive) {
                            if (num3 != num) {
                                __ENCList[num] = __ENCList[num3];
                            }
                            num = checked(num + 1);
                        }
                        num3 = checked(num3 + 1);
                    }
                    __ENCList.RemoveRange(num, checked(__ENCList.Count - num));
                    __ENCList.Capacity = __ENCList.Count;
                }
                __ENCList.Add(new global::System.WeakReference(global::System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(value)));
            }
        }

        private void WebBrowser1_DocumentCompleted(object sender, WebBrowserDocumentCompletedEventArgs e) {
        }

        private void Button1_Click(object sender, EventArgs e) {
        }
    }
}
