/*
 * Serves the Brand table to a grid view. Index hands every row to the view through ViewBag, and
 * the three edit actions take a CRUDModel from the JSON body, apply it with the shared context and
 * commit at once.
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
    public class BrandController : Controller
    {
        private readonly RestaurantDbContext _db;

        public BrandController(RestaurantDbContext db)
        {
            _db = db;
        }

        public ActionResult Index()
        {
            ViewBag.branddatasource = _db.Brands.ToList();
            return View();
        }
        public ActionResult Insert([FromBody] CRUDModel<Brand> value)
        {
            _db.Brands.Add(value.Value);
            _db.SaveChanges();
            // Answers with the same object that was added, so the client gets back what was saved.
            return Json(value.Value);
        }
        public ActionResult Update([FromBody]CRUDModel<Brand> value)
        {
            var brand = value.Value;
            Brand val = _db.Brands.FirstOrDefault(rt => rt.BrandId == brand.BrandId);
            val.BrandId = brand.BrandId;
            val.BrandName = brand.BrandName;
            val.BrandDescription = brand.BrandDescription;
            _db.Brands.Update(val);
            _db.SaveChanges();
            return Json(value.Value);
        }


        public ActionResult Delete([FromBody] CRUDModel<Brand> value)
        {
            // Delete finds the row by the body's Key, not by Value, so Key must hold the numeric
            // id.
            _db.Brands.Remove(_db.Brands.FirstOrDefault(st => st.BrandId == int.Parse(value.Key.ToString())));
            _db.SaveChanges();
            return Json(value.Value);
        }
    }
}
