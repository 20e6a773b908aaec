/*
 * Holds an integer ID paired with a string name, both settable.
 */
using System.Web;

namespace ComboBox.Controllers
{
    public class CustomObject
    {
        public int ID { get; set; }
        public string Name { get; set; }
    }
}
