/*
 * Lists and edits GL items for a grid view. Index gives the view every row through ViewBag, and
 * Insert, Update and Delete change the GlItems set from a CRUDModel JSON body and save each change
 * at once.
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
    public class GLItemController : Controller
    {
        private readonly RestaurantDbContext _db;

        public GLItemController(RestaurantDbContext db)
        {
            _db = db;
        }

        public ActionResult Index()
        {
            ViewBag.glitemdatasource = _db.GlItems.ToList();
            return View();
        }
        public ActionResult Insert([FromBody] CRUDModel<GlItem> value)
        {
            _db.GlItems.Add(value.Value);
            _db.SaveChanges();
            return Json(value.Value);
        }

        public ActionResult Update([FromBody]CRUDModel<GlItem> value)
        {
            var glItem = value.Value;
            // The row is found by the body's id and takes only the name from the request; other
            // stored fields are left as read.
            GlItem val = _db.GlItems.FirstOrDefault(rt => rt.GlItemId == glItem.GlItemId);
            val.GlItemId = glItem.GlItemId;
            val.GlItemName = glItem.GlItemName;
            _db.GlItems.Update(val);
            _db.SaveChanges();
            return Json(value.Value);
        }

        public ActionResult Delete([FromBody] CRUDModel<GlItem> value)
        {
            // Removal goes by the parsed Key and is committed by the SaveChanges below.
            _db.GlItems.Remove(_db.GlItems.FirstOrDefault(st => st.GlItemId == int.Parse(value.Key.ToString())));
            _db.SaveChanges();
            return Json(value.Value);
        }
    }
}
