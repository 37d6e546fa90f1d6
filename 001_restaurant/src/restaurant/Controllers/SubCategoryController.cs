/*
 * Backs a Syncfusion grid that maintains subcategories, in the same shape as the other lookup
 * controllers. Index passes all SubCategories rows to the view via ViewBag; the three write
 * actions bind a CRUDModel from the request body, apply it through the injected context, save at
 * once and return the posted record.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Microsoft.AspNetCore.Mvc;
using Syncfusion.JavaScript;
using Restaurant.Entities;
using Restaurant.DataContext;
using Restaurant.Models;

namespace Restaurant.Controllers
{
    public class SubCategoryController : Controller
    {
        private readonly RestaurantDbContext _db;

        public SubCategoryController(RestaurantDbContext db)
        {
            _db = db;
        }

        public ActionResult Index()
        {
            ViewBag.subcategorydatasource = _db.SubCategories.ToList();
            return View();
        }

        public ActionResult Insert([FromBody]CRUDModel<SubCategory> value)
        {
            _db.SubCategories.Add(value.Value);
            _db.SaveChanges();
            return Json(value.Value);
        }

        public ActionResult Update([FromBody]CRUDModel<SubCategory> value)
        {
            SubCategory subcategory = value.Value;
            // Only name and description are copied from the posted object onto the tracked row;
            // the id is set to the value it was found by.
            var result = _db.SubCategories.FirstOrDefault(rt => rt.SubCategoryId == subcategory.SubCategoryId);

            result.SubCategoryId = subcategory.SubCategoryId;
            result.SubCategoryName = subcategory.SubCategoryName;
            result.SubCategoryDescription = subcategory.SubCategoryDescription;

            _db.SubCategories.Update(result);
            _db.SaveChanges();

            return Json(value.Value);
        }


        public ActionResult Delete([FromBody]CRUDModel<SubCategory> value)
        {
            // The key is converted with ToString and Int32.Parse, so it must hold a whole number.
            _db.SubCategories.Remove(_db.SubCategories.FirstOrDefault(st => st.SubCategoryId == Int32.Parse(value.Key.ToString())));
            _db.SaveChanges();

            return Json(value.Value);
        }
    }
}
