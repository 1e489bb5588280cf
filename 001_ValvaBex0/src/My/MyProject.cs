/*
 * Hands out one instance of each of the program's six windows through the nested Forms class,
 * keeping each in its own static field shared by every caller in the process. Each property passes
 * its field by reference to Create__Instance__, which alone decides whether to build a new form,
 * so adding a window takes one field and one property in the same pattern.
 */
namespace ValvaBex._0.My {
    
    
    /// <summary>
    /// The windows' default instances, as Visual Basic's My.Forms keeps them: a window is made on
    /// first use, and made again on the next use after it was closed.
    /// </summary>
    internal static class MyProject {
        
        internal static class Forms {
            
            private static ValvaBex._0.Form1 m_Form1;
            
            private static ValvaBex._0.Settings m_Settings;
            
            private static ValvaBex._0.HTML m_HTML;
            
            private static ValvaBex._0.History m_History;
            
            private static ValvaBex._0.Bookmarks m_Bookmarks;
            
            private static ValvaBex._0.Problems m_Problems;
            
            internal static ValvaBex._0.Form1 Form1 {
                get {
                    return Create__Instance__(ref m_Form1);
                }
            }
            
            internal static ValvaBex._0.Settings Settings {
                get {
                    return Create__Instance__(ref m_Settings);
                }
            }
            
            internal static ValvaBex._0.HTML HTML {
                get {
                    return Create__Instance__(ref m_HTML);
                }
            }
            
            internal static ValvaBex._0.History History {
                get {
                    return Create__Instance__(ref m_History);
                }
            }
            
            internal static ValvaBex._0.Bookmarks Bookmarks {
                get {
                    return Create__Instance__(ref m_Bookmarks);
                }
            }
            
            internal static ValvaBex._0.Problems Problems {
                get {
                    return Create__Instance__(ref m_Problems);
                }
            }
            
            /// <summary>
            /// The ref parameter lets the helper overwrite the caller's field. Example: Form1 is
            /// shown and then closed, which disposes it; the next read of Forms.Form1 finds
            /// IsDisposed true and gets a fresh Form1.
            /// </summary>
            private static T Create__Instance__<T>(ref T instance) where T : System.Windows.Forms.Form, new() {
                if (instance == null || instance.IsDisposed) {
                    instance = new T();
                }
                return instance;
            }
        }
    }
}
