/*
 * Lists and edits GL classifications for a grid view. Index loads every row into ViewBag. Insert,
 * Update and Delete take a CRUDModel JSON body, apply it to the GlClassifications set and save
 * before returning the body's record.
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
    public class GLClassificationController : Controller
    {
        private readonly RestaurantDbContext _db;

        public GLClassificationController(RestaurantDbContext db)
        {
            _db = db;
        }

        public ActionResult Index()
        {
            ViewBag.glclassificationdatasource = _db.GlClassifications.ToList();
            return View();
        }
        public ActionResult Insert([FromBody] CRUDModel<GlClassification> value)
        {
            _db.GlClassifications.Add(value.Value);
            _db.SaveChanges();
            return Json(value.Value);
        }
        public ActionResult Update([FromBody]CRUDModel<GlClassification> value)
        {
            var classification = value.Value;
            // Only the name is copied from the request, so the id serves just to find the row and
            // other stored fields stay as they are.
            GlClassification val = _db.GlClassifications.FirstOrDefault(rt => rt.GlClassificationId == classification.GlClassificationId);
            val.GlClassificationName = classification.GlClassificationName;
            _db.GlClassifications.Update(val);
            _db.SaveChanges();
            return Json(value.Value);
        }


        public ActionResult Delete([FromBody] CRUDModel<GlClassification> value)
        {
            // The id to remove comes from Key; the body's Value is only echoed back.
            _db.GlClassifications.Remove(_db.GlClassifications.FirstOrDefault(st => st.GlClassificationId == int.Parse(value.Key.ToString())));
            _db.SaveChanges();
            return Json(value.Value);
        }
    }
}
