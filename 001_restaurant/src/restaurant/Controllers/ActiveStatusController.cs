/*
 * Lists and edits the Active table for a grid view. Index puts every row into ViewBag. Insert,
 * Update and Delete each read a JSON CRUDModel body, change the table through the context kept
 * from the constructor, commit with SaveChanges and echo the body's record as JSON.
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
    public class ActiveStatusController : Controller
    {
        private readonly RestaurantDbContext _db;

        public ActiveStatusController(RestaurantDbContext db)
        {
            _db = db;
        }

        public ActionResult Index()
        {
            ViewBag.activedatasource = _db.Actives.ToList();
            return View();
        }
        public ActionResult Insert([FromBody] CRUDModel<Active> value)
        {
            _db.Actives.Add(value.Value);
            _db.SaveChanges();
            return Json(value.Value);
        }

        public ActionResult Update([FromBody]CRUDModel<Active> value)
        {
            var active = value.Value;
            // Reads the tracked row whose id matches the body, then copies the request's fields
            // onto it.
            Active val = _db.Actives.FirstOrDefault(rt => rt.ActiveId == active.ActiveId);
            val.ActiveId = active.ActiveId;
            val.ActiveName = active.ActiveName;
            val.ActiveDescription = active.ActiveDescription;
            _db.Actives.Update(val);
            _db.SaveChanges();
            return Json(value.Value);
        }


        public ActionResult Delete([FromBody] CRUDModel<Active> value)
        {
            // The key arrives as an object, so it is turned to text and parsed as an int.
            _db.Actives.Remove(_db.Actives.FirstOrDefault(st => st.ActiveId == int.Parse(value.Key.ToString())));
            _db.SaveChanges();
            return Json(value.Value);
        }
    }
}
