/*
 * Form1's constructor records the new form as a weak reference in a shared static list, then
 * builds its controls through InitializeComponent; the list is locked on each change and pruned of
 * collected entries whenever it fills.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace WindowsApplication1 {
    public partial class Form1 : System.Windows.Forms.Form {
        private static List<WeakReference> __ENCList = new List<WeakReference>();

        [global::System.Diagnostics.DebuggerNonUserCode()]
        public Form1() {
            __ENCAddToList(this);
            InitializeComponent();
        }

        protected virtual void Button2_Click(object sender, EventArgs e) {
            
        }

        private void ProgressBar1_Click(object sender, EventArgs e) {
            
        }

        [global::System.Diagnostics.DebuggerNonUserCode()]
        private static void __ENCAddToList(object value) {
            lock (__ENCList) {
                // Pruning runs only when the list is full; for example, with 4 slots full and 1
                // form collected, the 3 live references shift forward in order and the dead tail
                // is removed.
                if (__ENCList.Count == __ENCList.Capacity) {
                    int liveCount = 0;
                    int lastIndex = __ENCList.Count - 1;
                    int index = 0;
                    while (index <= lastIndex) {
                        if (__ENCList[index].IsAlive) {
                            if (index != liveCount) {
                                __ENCList[liveCount] = __ENCList[index];
                            }
                            liveCount++;
                        }
                        index++;
                    }
                    __ENCList.RemoveRange(liveCount, __ENCList.Count - liveCount);
                    // Trimming capacity to the live count leaves the list full again, so the Add
                    // below grows it normally.
                    __ENCList.Capacity = __ENCList.Count;
                }
                __ENCList.Add(new WeakReference(value));
            }
        }

        private void WebBrowser1_DocumentCompleted(object sender, WebBrowserDocumentCompletedEventArgs e) {
        }

        private void Button1_Click(object sender, EventArgs e) {
        }
    }
}
