using System.Windows.Forms;

namespace BelvebexNfe
{
    /// <summary>
    /// The NF-e sender's form. The robot creates it only to read the sender's version
    /// (ProductVersion, from this assembly).
    /// </summary>
    public class FormEnvioNF : Form
    {
        public FormEnvioNF()
        {
            Text = "Envio de NF-e";
        }
    }
}
