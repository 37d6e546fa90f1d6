/*
 * Lets a Syncfusion grid list, add, edit and delete stock locations. Index hands every
 * StockLocations row to the view through ViewBag; Insert, Update and Delete bind a CRUDModel from
 * the JSON body, change the set through the injected context, call SaveChanges at once and echo
 * the posted record back as JSON.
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
    public class StockLocationController : Controller
    {
        private readonly RestaurantDbContext _db;

        public StockLocationController(RestaurantDbContext db)
        {
            _db = db;
        }

        public ActionResult Index()
        {
            ViewBag.stocklocationdatasource = _db.StockLocations.ToList();
            return View();
        }

        public ActionResult Insert([FromBody]CRUDModel<StockLocation> value)
        {
            _db.StockLocations.Add(value.Value);
            _db.SaveChanges();
            return Json(value.Value);
        }

        public ActionResult Update([FromBody]CRUDModel<StockLocation> value)
        {
            StockLocation stocklocation = value.Value;
            // Finds the stored row by the posted id and overwrites only its name and description
            // before saving.
            var result = _db.StockLocations.FirstOrDefault(rt => rt.StockLocationId == stocklocation.StockLocationId);

            result.StockLocationId = stocklocation.StockLocationId;
            result.StockLocationName = stocklocation.StockLocationName;
            result.StockLocationDescription = stocklocation.StockLocationDescription;

            _db.StockLocations.Update(result);
            _db.SaveChanges();

            return Json(value.Value);
        }


        public ActionResult Delete([FromBody]CRUDModel<StockLocation> value)
        {
            // Parses the grid's key as text into Int32; a key that is not a whole number throws
            // before any row is removed.
            _db.StockLocations.Remove(_db.StockLocations.FirstOrDefault(st => st.StockLocationId == Int32.Parse(value.Key.ToString())));
            _db.SaveChanges();

            return Json(value.Value);
        }
    }
}
