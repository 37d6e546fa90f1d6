/*
 * Reads and edits the Category records for a grid view, held in the context set named Catergories.
 * Index loads the whole set, and Insert, Update and Delete each save at once and return the body's
 * record as JSON.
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
    public class CategoryController : Controller
    {
        private readonly RestaurantDbContext _db;

        public CategoryController(RestaurantDbContext db)
        {
            _db = db;
        }

        public ActionResult Index()
        {
            ViewBag.categorydatasource = _db.Catergories.ToList();
            return View();
        }
        public ActionResult Insert([FromBody] CRUDModel<Category> value)
        {
            _db.Catergories.Add(value.Value);
            _db.SaveChanges();
            return Json(value.Value);
        }
        public ActionResult Update([FromBody]CRUDModel<Category> value)
        {
            var category = value.Value;
            // Update copies id, name and description onto the stored row, so fields outside these
            // three keep their stored values.
            Category val = _db.Catergories.FirstOrDefault(rt => rt.CategoryId == category.CategoryId);
            val.CategoryId = category.CategoryId;
            val.CategoryName = category.CategoryName;
            val.CategoryDescription = category.CategoryDescription;
            _db.Catergories.Update(val);
            _db.SaveChanges();
            // The reply is the request's record, not the row read back after saving.
            return Json(value.Value);
        }


        public ActionResult Delete([FromBody] CRUDModel<Category> value)
        {
            _db.Catergories.Remove(_db.Catergories.FirstOrDefault(st => st.CategoryId == int.Parse(value.Key.ToString())));
            _db.SaveChanges();
            return Json(value.Value);
        }
    }
}
