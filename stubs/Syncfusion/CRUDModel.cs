// Stand-in for Syncfusion.JavaScript (EJ1, not served): the body a grid posts to an Insert, Update or
// Delete action, with the members the controllers use. Its JSON names are matched without regard to case.
using System.Collections.Generic;

namespace Syncfusion.JavaScript
{
    public class CRUDModel<T> where T : class
    {
        public string Action { get; set; }

        public string Table { get; set; }

        public string KeyColumn { get; set; }

        public object Key { get; set; }

        public T Value { get; set; }
    }
}

namespace Syncfusion.JavaScript.DataSources
{
    // The controllers import this namespace and use nothing from it.
    internal static class NamespaceMarker { }
}
