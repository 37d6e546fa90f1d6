/*
 * Lists and edits Department records for a grid view. Index fills ViewBag with every row. Insert,
 * Update and Delete each read a CRUDModel JSON body, change the Departments set and call
 * SaveChanges before answering.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.Linq;
using Restaurant.DataContext;
using Restaurant.Entities;
using Syncfusion.JavaScript;
using Microsoft.EntityFrameworkCore;
using Microsoft.AspNetCore.Mvc;

namespace Restaurant.Controllers
{
    public class DepartmentController : Controller
    {
        private readonly RestaurantDbContext _db;

        public DepartmentController(RestaurantDbContext db)
        {
            _db = db;
        }

        public ActionResult Index()
        {
            ViewBag.departmentdatasource = _db.Departments.ToList();
            return View();
        }
        public ActionResult Insert([FromBody] CRUDModel<Department> value)
        {
            _db.Departments.Add(value.Value);
            _db.SaveChanges();
            return Json(value.Value);
        }
        public ActionResult Update([FromBody]CRUDModel<Department> value)
        {
            var department = value.Value;
            Department val = _db.Departments.FirstOrDefault(rt => rt.DepartmentId == department.DepartmentId);
            val.DepartmentId = department.DepartmentId;
            val.DepartmentName = department.DepartmentName;
            val.DepartmentDescription = department.DepartmentDescription;
            // Update marks every property of the tracked row as modified, so SaveChanges writes
            // all columns, not only the changed ones.
            _db.Departments.Update(val);
            _db.SaveChanges();
            return Json(value.Value);
        }


        public ActionResult Delete([FromBody] CRUDModel<Department> value)
        {
            // Parsing throws if Key is not the text of a whole number: "7" works, but "7a" does
            // not.
            _db.Departments.Remove(_db.Departments.FirstOrDefault(st => st.DepartmentId == int.Parse(value.Key.ToString())));
            _db.SaveChanges();
            return Json(value.Value);
        }
    }
}
