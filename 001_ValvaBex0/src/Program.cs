/*
 * Runs the browser window's message loop; the program ends when that window closes.
 */
namespace ValvaBex._0 {
    
    
    internal static class Program {
        
        [System.STAThread()]
        private static void Main() {
            System.Windows.Forms.Application.Run(ValvaBex._0.My.MyProject.Forms.Form1);
        }
    }
}
