/*
 * Lookup row for the Departments table: identity id, name and description.
 */
namespace Restaurant.Entities
{
    public class Department
    {
        public int DepartmentId { set; get; }
        public string DepartmentName { set; get; }

        public string DepartmentDescription { set; get; }
    }
}
