/*
 * Lists, adds, edits and removes Pos rows through the injected database context, saving each
 * change at once and echoing the record back as JSON. Index loads every row into ViewBag for the
 * view. The other actions read a CRUDModel body whose Value holds the record and whose Key
 * identifies it for deletion.
 */
using Microsoft.AspNetCore.Mvc;
using Restaurant.DataContext;
using Restaurant.Entities;
using Syncfusion.JavaScript;
using Syncfusion.JavaScript.DataSources;
using System.Collections.Generic;
using System.Linq;

namespace Restaurant.Controllers
{
    public class PosController : Controller
    {
        private readonly RestaurantDbContext _db;


        public PosController(RestaurantDbContext db) 
        {

            _db = db;

        }

        public ActionResult Index()
        {

            ViewBag.posdatasource = _db.Poses.ToList();

            return View();
        }

        public ActionResult Insert([FromBody] CRUDModel<Pos> value)
        {

            _db.Poses.Add(value.Value);
            _db.SaveChanges();
            return Json(value.Value);
        }

        public ActionResult Update([FromBody] CRUDModel<Pos> value)
        {

            Pos Pos = value.Value;
            // Update expects a row with this PosId to already exist; only the name and description
            // are copied onto it, so any other column keeps its stored value.
            Pos st = _db.Poses.Where(rt => rt.PosId == Pos.PosId).FirstOrDefault();


            st.PosId = Pos.PosId;
            st.PosName = Pos.PosName;
            st.PosDescription = Pos.PosDescription;
            _db.Poses.Update(st);


            _db.SaveChanges();
            
            return Json(value.Value);
        }


        public ActionResult Delete([FromBody] CRUDModel<Pos> value)
        {
            _db.Poses.Remove(_db.Poses.Where(st => st.PosId == int.Parse(value.Key.ToString())).FirstOrDefault());
            _db.SaveChanges();
            return Json(value.Value);
        }



    }
}
