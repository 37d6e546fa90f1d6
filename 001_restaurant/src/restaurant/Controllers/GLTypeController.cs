/*
 * Backs a grid of GL type records. Index loads every row into ViewBag for the view. Insert, Update
 * and Delete each read a CRUDModel from the JSON body, change the shared RestaurantDbContext, save
 * at once and send the posted record back as JSON.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Microsoft.AspNetCore.Mvc;
using Restaurant.DataContext;
using Syncfusion.JavaScript;
using Restaurant.Entities;

namespace Restaurant.Controllers
{
    public class GLTypeController : Controller
    {
        private readonly RestaurantDbContext _db;
        public GLTypeController(RestaurantDbContext db)
        {
            this._db = db;
        }

        public ActionResult Index()
        {
            ViewBag.gltypedatasource = _db.GlTypes.ToList();

            return View();
        }

        public ActionResult Insert([FromBody]CRUDModel<GlType> value)
        {
            _db.GlTypes.Add(value.Value);
            _db.SaveChanges();
            return Json(value.Value);
        }
        public ActionResult Update([FromBody]CRUDModel<GlType> value)
        {
            GlType val = value.Value;
            // Only Name is really copied onto the tracked row, since the id it is matched on is
            // assigned to itself.
            GlType data = _db.GlTypes.FirstOrDefault(rt => rt.GlTypeId == val.GlTypeId);
            data.GlTypeId = val.GlTypeId;
            data.Name = val.Name;
            _db.GlTypes.Update(data);
            _db.SaveChanges();
            return Json(value.Value);
        }

        public ActionResult Delete([FromBody]CRUDModel<GlType> value)
        {
            // The row is found by Key rather than Value: Key is turned into a string and parsed,
            // so key 7 gives "7" and then 7.
            _db.GlTypes.Remove(_db.GlTypes.FirstOrDefault(st => st.GlTypeId == int.Parse(value.Key.ToString())));
            _db.SaveChanges();
            return Json(value.Value);
        }
    }
}
